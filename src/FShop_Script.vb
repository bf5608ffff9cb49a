' Builds a forum posting in bracket-tag markup from one clsShop and shows it in the TBScript box
' of a dockable window. GenerateShop sorts the shop's items and then walks them once. Whenever the
' running "last seen" values change, it writes color, set-name, level and type headers, formats
' each item through a per-color layout template, and collects jump links for two tables of
' contents. Optional XML replacement lists then rewrite the text, and text that is too long is cut
' into several postings at item boundaries marked by temporary tabs. Load and every activation
' regenerate the script; the menu handlers copy it, stamp the shop's timestamp, or turn it into
' HTML.
Imports System.Text.RegularExpressions
Imports System.Drawing.Color
Imports System.IO

''' <summary>
''' Dock window bound to one shop. A myShop of Nothing is treated as a window restored from a saved
''' layout, and the Load handler answers it by closing through myCloseTimer.
''' </summary>
Public Class FShop_Script
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

    ''' <summary>
    ''' Only stores the shop and the main form; the first script is produced by the Load handler,
    ''' not here.
    ''' </summary>
    Public Sub New(ByVal frmMain As FMain, ByVal Shop As clsShop)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        TBScript.ContextMenu = Nothing ' Mono gibt jeder TextBox ein eigenes Menü, das sonst vor CMSScript kommt
        myShop = Shop
        myfrmMain = frmMain

    End Sub

    ''' <summary>
    ''' The shop whose items, colors, texts and layout flags drive GenerateShop; the Shop property
    ''' exposes it read-only.
    ''' </summary>
    Private myShop As clsShop
    Public ReadOnly Property Shop As clsShop
        Get
            Return myShop
        End Get
    End Property

    ''' <summary>
    ''' Main form whose BaseItems, SetAndUniqueItems and RWItems lists feed the sorting and the set,
    ''' unique and runeword lookups.
    ''' </summary>
    Private myfrmMain As FMain

    ''' <summary>
    ''' Defers the Close call for a window without a shop to a later tick instead of closing inside
    ''' the Load handler.
    ''' </summary>
    Private WithEvents myCloseTimer As New Timer

    ' Number of parts last reported. Every activation generates the script again, and closing the
    ' message activates the window, so the same split is reported only once.
    Private myGemeldeteTeile As Integer

    ''' <summary>
    ''' Handles both Load and Activated, so switching back to this tab rebuilds the whole script
    ''' from the current shop data and layout.
    ''' </summary>
    Private Sub FShopScript_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load, Me.Activated

        If myShop Is Nothing Then
            'Form wurde nicht gespeichert, Deserialize rief das Load Ereignis auf

            myCloseTimer.Interval = 500
            ' The actual Close happens in myCloseTimer_Tick after 500 ms.
            myCloseTimer.Start()

        Else

            ' The title is set on every activation, so it follows the shop's current name.
            TabText = myShop.Name & " - Script"
            Me.Text = TabText
            GenerateShop()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds TBScript.Text from scratch in four steps: sorting, per-item headers and layout
    ''' output, the placeholder and replacement-file pass, and optional splitting. It reads myShop,
    ''' myfrmMain and shared state in FMain and FShop, and it reorders myShop.Items as a side
    ''' effect.
    ''' </summary>
    Public Sub GenerateShop()

        ' Stats alignment of the current color group. It is assigned only in the color-change
        ' block, which runs only with color sorting on; otherwise it keeps the enum's zero value.
        Dim _ShopStatsAlignment As clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment

        Dim myStatsText As String = Nothing
        Dim myName As String = Nothing
        Dim myMuli As String = Nothing
        Dim myComment As String = Nothing
        Dim myTypeColored As String = Nothing
        Dim myType As String = Nothing
        ' '---' makes the first item's category count as a change unless that category is
        ' literally '---'. It is reset to '---' on each new color, so the type header repeats
        ' under every color.
        Dim myTypeLast As String = "---"
        ' VB compares Nothing like an empty string here, so the first item counts as a new color
        ' unless its color is empty.
        Dim myColorLast As String = Nothing
        ' Color of the last LLPvP group; a different color resets curMinLevel so the level headers
        ' restart for each color.
        Dim myColorLastLLPvP As String = Nothing
        Dim myLayout As String = Nothing
        ' Highest level bracket already announced for the current color; 99 marks that the "größer
        ' Stufe" header has been written.
        Dim curMinLevel As Integer = 0

        ' Last set name written as a header, so consecutive items of one set share one header.
        Dim mySetname As String = Nothing
        Dim NewLine As String = vbNewLine
        ' Opening color tag of the current color group, reused to color the index entries.
        Dim fColorLast As String = Nothing

        ' Jump links for the long index (colors, set names and types) and the short index (colors
        ' only). Both start with a line break and are inserted at the [InhaltLong] and
        ' [InhaltShort] placeholders.
        Dim sinhaltLong As String = vbNewLine
        Dim sinhaltShort As String = vbNewLine

        ' The sort order follows the two layout flags. Headers are emitted on every change of
        ' value, so items of one group must be adjacent to share a header.
        If myShop.Layout.SortItemsColor Then
            If myShop.Layout.SortItemsType Then
                SortShopItems(enuSort.ColorAndTypeAndName)
            Else
                SortShopItems(enuSort.ColorAndName)
            End If
        Else
            If myShop.Layout.SortItemsType Then
                SortShopItems(enuSort.TypeAndName)
            Else
                SortShopItems(enuSort.Name)
            End If
        End If

        ' Gesammelt und erst am Ende in TBScript gesetzt: Mono legt bei jeder Zuweisung an Text die ganze
        ' TextBox neu an, Stück für Stück angehängt dauert schon ein kleiner Shop eine Minute.
        Dim myScript As String = ""

        ' The introduction is wrapped in the shop's standard color; any placeholders in it are
        ' filled later in the replacement pass.
        myScript &= GetColorTagBeginFromColor(myShop.Colors.Allgemein.Standard)
        myScript &= myShop.Einleitung
        myScript &= "[/COLOR]"

        myScript &= NewLine
        ' This size tag stays open over all items; it is closed after the loop and closed and
        ' reopened around each split point.
        myScript &= "[size=4]"
        myScript &= NewLine

        For Each myItem As clsItem In myShop.Items

            ' The category decides type grouping. For grey items, suffixes are added below so that
            ' ethereal and socketed variants form their own type groups.
            myType = myItem.GetCategory(FMain.BaseItems)

            ' Grey items only. A grey ethereal item with "Gesockelt (3)" gets its category plus "
            ' - Ätherisch - Sockel: 3".
            If myItem.Stats.Contains("Ätherisch (Reparatur nicht möglich.)") And myItem.Color = "Grau" Then
                myType &= " - Ätherisch"
            End If

            ' The nested Else chain checks socket counts 1 to 6 in order and stops at the first
            ' one found in the stats.
            If myItem.Stats.Contains("Gesockelt (1)") And myItem.Color = "Grau" Then
                myType &= " - Sockel: 1"
            Else
                If myItem.Stats.Contains("Gesockelt (2)") And myItem.Color = "Grau" Then
                    myType &= " - Sockel: 2"
                Else
                    If myItem.Stats.Contains("Gesockelt (3)") And myItem.Color = "Grau" Then
                        myType &= " - Sockel: 3"
                    Else
                        If myItem.Stats.Contains("Gesockelt (4)") And myItem.Color = "Grau" Then
                            myType &= " - Sockel: 4"
                        Else
                            If myItem.Stats.Contains("Gesockelt (5)") And myItem.Color = "Grau" Then
                                myType &= " - Sockel: 5"
                            Else
                                If myItem.Stats.Contains("Gesockelt (6)") And myItem.Color = "Grau" Then
                                    myType &= " - Sockel: 6"
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' A new color (only when sorting by color) opens its color tag, an anchor and a
            ' section header, and adds entries to both indexes. It also resets myTypeLast so the
            ' type header is written again under the new color.
            If myItem.Color <> myColorLast And myShop.Layout.SortItemsColor Then

                myColorLast = myItem.Color
                myTypeLast = "---"

                ' Uniques and runewords share the unique name color but have separate stats
                ' alignments. A color not listed here leaves the tag, fColorLast and alignment of
                ' the previous group in place.
                Select Case myItem.Color
                    Case "Gold"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Uniques.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Uniques.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutUniques.StatsAlignment
                    Case "RW"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Uniques.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Uniques.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutRWs.StatsAlignment
                    Case "Grün"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Sets.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Sets.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutSets.StatsAlignment
                    Case "Gelb"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Rares.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Rares.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutRares.StatsAlignment
                    Case "Blau"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Magics.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Magics.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutMagics.StatsAlignment
                    Case "Grau"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Graue.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Graue.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutGraue.StatsAlignment
                    Case "Weiss"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Weisse.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Weisse.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutWeisse.StatsAlignment
                    Case "Orange"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Crafted.Name)
                        fColorLast = GetColorTagBeginFromColor(myShop.Colors.Crafted.Name)
                        _ShopStatsAlignment = myShop.Layout.LayoutCrafted.StatsAlignment
                End Select

                If myShop.Layout.SortItemsColor Then
                    myScript &= NewLine
                    ' The anchor name is the raw color string, which both index entries target
                    ' with [sprung=...]. InhaltE1 is a header template whose [InhE1] placeholder
                    ' becomes "----- color -----".
                    myScript &= "[anker=" & myItem.Color & "]" & NewLine & "[/anker]"
                    myScript &= myShop.InhaltE1.Replace("[InhE1]", "----- " & myItem.Color & " -----")
                    ' Closes the tag opened in the Select above, after the section header.
                    myScript &= "[/COLOR]"
                    myScript &= NewLine
                    ' The index entries are wrapped in fColorLast so they appear in the group's
                    ' name color.
                    sinhaltShort = sinhaltShort & "[sprung=" & myItem.Color & "]" & fColorLast & myShop.InhaltE1.Replace("[InhE1]", "----- " & myItem.Color & " -----") & "[/color][/sprung]"
                    sinhaltShort = sinhaltShort & NewLine
                    sinhaltLong = sinhaltLong & NewLine
                    sinhaltLong = sinhaltLong & "[sprung=" & myItem.Color & "]" & fColorLast & myShop.InhaltE1.Replace("[InhE1]", "----- " & myItem.Color & " -----") & "[/color][/sprung]"
                    sinhaltLong = sinhaltLong & NewLine
                Else
                    myScript &= "[/COLOR]"
                End If

            End If

            ' LLPvP mode inserts "max. Stufe" headers inside the yellow, blue and orange groups,
            ' driven by each item's required level.
            If myShop.Layout.LLPvP And _
                (myItem.Color = "Gelb" Or myItem.Color = "Blau" Or myItem.Color = "Orange") Then

                If myColorLastLLPvP <> myItem.Color Then
                    curMinLevel = 0
                    myColorLastLLPvP = myItem.Color
                End If

                Dim MinLevel As Integer
                For Each myStat As String In myItem.Stats
                    If myStat.Contains("Benötigte Stufe:") Then
                        ' Takes the number after the required-level label. Text that is not a
                        ' number makes CInt throw.
                        MinLevel = CInt(myStat.Replace("Benötigte Stufe:", "").Trim())
                        Exit For
                    End If
                Next

                ' Only a level above the bracket already announced can open a new header; equal or
                ' lower levels stay under the current header.
                If MinLevel > curMinLevel Then

                    ' Trace with breakpoints 9, 18, 30 and curMinLevel 0. Level 12 skips 9,
                    ' matches 18 and writes "max. Stufe: 18". Level 20 then writes "max. Stufe:
                    ' 30". Level 35 matches none, is above the last breakpoint 30, and writes
                    ' "größer Stufe: 30".
                    For Each LLPvPBreakpoint As Integer In FMain.LLPvPBreakpoints

                        ' A breakpoint is taken when the level is at most that breakpoint and the
                        ' breakpoint lies above the last one announced; the first such entry in
                        ' list order wins.
                        If MinLevel < LLPvPBreakpoint + 1 And LLPvPBreakpoint > curMinLevel Then

                            myScript &= NewLine
                            myScript &= NewLine
                            myScript &= GetColorTagBeginFromColor(myShop.Colors.Allgemein.Standard)
                            myScript &= "[size=4][B]----- max. Stufe: " & CStr(LLPvPBreakpoint) & " -----[/B][/SIZE]"
                            myScript &= "[/COLOR]"
                            myScript &= NewLine

                            curMinLevel = LLPvPBreakpoint
                            Exit For
                        Else
                            ' For a breakpoint that does not match, a level above the last list
                            ' entry writes the overflow header instead. Setting curMinLevel to 99
                            ' then blocks further headers for levels up to 99 in that color.
                            If MinLevel > FMain.LLPvPBreakpoints(FMain.LLPvPBreakpoints.Count - 1) Then
                                myScript &= NewLine
                                myScript &= NewLine
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Allgemein.Standard)
                                myScript &= "[size=4][B]----- größer Stufe: " & CStr(FMain.LLPvPBreakpoints(FMain.LLPvPBreakpoints.Count - 1)) & " -----[/B][/SIZE]"
                                myScript &= "[/COLOR]"
                                myScript &= NewLine

                                curMinLevel = 99
                                Exit For
                            End If
                        End If
                    Next
                End If

            End If

            ' Set headers: the item's name is matched case-insensitively against
            ' FMain.SetAndUniqueItems. A header, anchor and long-index entry are written when the
            ' set name differs from the previous one; an item with no match gets no set header.
            If myShop.Layout.Setnames And myItem.Color = "Grün" Then

                For Each mySetAndUniqueItem As clsSetAndUniqueItem In FMain.SetAndUniqueItems
                    If mySetAndUniqueItem.Name.ToLower = myItem.Name.ToLower And mySetname <> mySetAndUniqueItem.Setname Then

                        mySetname = mySetAndUniqueItem.Setname

                        myScript &= "[anker=" & mySetname & "]" & NewLine & "[/anker]"
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Sets.Name)
                        ' The [/COLOR] is placed inside the InhE2 replacement, so any template
                        ' text after the placeholder is not in the set color.
                        myScript &= myShop.InhaltE2.Replace("[InhE2]", mySetname & "[/COLOR]")
                        myScript &= NewLine

                        sinhaltLong = sinhaltLong & "[sprung=" & mySetname & "]" & fColorLast & myShop.InhaltE2.Replace("[InhE2]", mySetname) & "[/color][/sprung]"
                        sinhaltLong = sinhaltLong & NewLine

                        Exit For

                    End If
                Next

            End If

            ' With SetNoGroupType on, green items skip this block and leave myTypeLast unchanged.
            ' For all other items, any change of myType updates myTypeLast, but a header is
            ' written only when sorting by type.
            If Not (myShop.Layout.SetNoGroupType And myItem.Color = "Grün") AndAlso myType <> myTypeLast Then

                If myShop.Layout.SortItemsType Then

                    If myShop.Layout.SortItemsColor Then

                        ' With color sorting, the type header takes the group's name color;
                        ' otherwise it takes the shop's standard color.
                        Select Case myItem.Color
                            Case "Gold"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Uniques.Name)
                            Case "RW"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Uniques.Name)
                            Case "Grün"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Sets.Name)
                            Case "Gelb"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Rares.Name)
                            Case "Blau"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Magics.Name)
                            Case "Grau"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Graue.Name)
                            Case "Weiss"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Weisse.Name)
                            Case "Orange"
                                myScript &= GetColorTagBeginFromColor(myShop.Colors.Crafted.Name)
                        End Select

                    Else
                        myScript &= GetColorTagBeginFromColor(myShop.Colors.Allgemein.Standard)
                    End If

                    ' The anchor and the long index's jump target use "- eth" for ethereal types.
                    myScript &= "[anker=" & myItem.Color & myType.Replace("- Ätherisch", "- eth") & "]" & NewLine & "[/anker]"

                    ' A Nothing or empty category equals Nothing in VB, so it gets the header
                    ' "Unbekannt" and no long-index entry.
                    If myType = Nothing Then
                        myScript &= myShop.InhaltE2.Replace("[InhE2]", "Unbekannt")
                    Else
                        myScript &= myShop.InhaltE2.Replace("[InhE2]", myType)
                        ' Example: color "Grau" and type "T - Ätherisch - Sockel: 2" give the jump
                        ' target "GrauT - eth - Sockel: 2", matching the anchor written above.
                        sinhaltLong = sinhaltLong & "[sprung=" & myItem.Color & myType.Replace("- Ätherisch", "- eth") & "]" & fColorLast & myShop.InhaltE2.Replace("[InhE2]", myType) & "[/color][/sprung]"
                        sinhaltLong = sinhaltLong & NewLine
                    End If
                    myScript &= "[/COLOR]"
                    myScript &= NewLine

                End If

                myTypeLast = myType

            End If

            ' Stats text is built per kind. Uniques and sets are compared with their reference
            ' entry and runewords with theirs; all other items list their stats directly.
            If (myItem.Color = "Gold" Or myItem.Color = "Grün") Then

                Dim mySetAndUniqueItem As clsSetAndUniqueItem = GetSetOrUniqueItem(myItem)

                ' "Regenbogenfacette" always uses RainbowF, even when a reference entry exists,
                ' and "Standarte der Helden" gets no stats. Any other item without a reference
                ' gets a red bold notice followed by its plain stats.
                If mySetAndUniqueItem Is Nothing Or myItem.Name = "Regenbogenfacette" Then
                    Select Case myItem.Name
                        Case "Regenbogenfacette"
                            myStatsText = myItem.RainbowF(False)

                        Case "Standarte der Helden"
                            myStatsText = ""

                        Case Else
                            myStatsText = GetColorTagBeginFromColor(Color.Red)
                            myStatsText &= "[B]"
                            myStatsText &= "--- Unique oder Set wurde nicht gefunden, um Variable Stats zu ermitteln ---"
                            myStatsText &= "[/B][/COLOR]"
                            myStatsText &= myItem.StatsAsString(False, " ")
                    End Select

                Else

                    ' Each variable stat is wrapped in parentheses. Entries starting with the
                    ' "nicht gefunden" marker are red and bold, and alignment "uebereinander" puts
                    ' each stat on its own line.
                    Dim Stats As List(Of String) = clsSetAndUniqueItem.GetVariableStats(myItem, mySetAndUniqueItem, myShop.Layout.NoVarStats)
                    myStatsText = ""
                    For Each myStat As String In Stats

                        If myStat.StartsWith("--- Variabler Stat nicht gefunden!!!") Then

                            myStatsText &= GetColorTagBeginFromColor(Color.Red)
                            myStatsText &= "[B]"
                            myStatsText &= "(" & myStat & ") "
                            myStatsText &= "[/B][/COLOR]"

                        Else
                            myStatsText &= "(" & myStat & ") "

                        End If

                        If _ShopStatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander Then
                            myStatsText &= vbNewLine
                        End If

                    Next

                    ' Trim drops the trailing space or line break left after the last stat.
                    myStatsText = myStatsText.Trim

                End If

            Else
                If myItem.Color = "RW" Then
                    ' Runewords follow the same scheme, using the runeword list and
                    ' clsRWItem.GetVariableStats.
                    Dim myRWItem As clsRWItem = GetRWItem(myItem)

                    If myRWItem Is Nothing Then
                        myStatsText = GetColorTagBeginFromColor(Color.Red)
                        myStatsText &= "[B]"
                        myStatsText &= "--- Runenwort wurde nicht gefunden, um Variable Stats zu ermitteln ---"
                        myStatsText &= "[/B][/COLOR]"
                        myStatsText &= myItem.StatsAsString(False, " ")
                    Else

                        Dim Stats As List(Of String) = clsRWItem.GetVariableStats(myItem, myRWItem, myShop.Layout.NoVarStats)
                        myStatsText = ""

                        For Each myStat As String In Stats
                            If myStat.StartsWith("--- Variabler Stat nicht gefunden!!!") Then

                                myStatsText &= GetColorTagBeginFromColor(Color.Red)
                                myStatsText &= "[B]"
                                myStatsText &= "(" & myStat & ") "
                                myStatsText &= "[/B][/COLOR]"

                            Else
                                myStatsText &= "(" & myStat & ") "

                            End If

                            If _ShopStatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander Then
                                myStatsText &= vbNewLine
                            End If

                        Next

                        myStatsText = myStatsText.Trim
                    End If
                Else

                    ' Other colors pass the category to StatsAsString, with the Boolean chosen by
                    ' the group's stats alignment.
                    If _ShopStatsAlignment = clsShop.clsShop_Layout.clsShop_Layout_ColorSpezific.enuShop_Layout_ColorSpezific_StatsAlignment.uebereinander Then
                        myStatsText = myItem.StatsAsString(True, myType)
                    Else
                        myStatsText = myItem.StatsAsString(False, myType)
                    End If

                End If
            End If

            ' Each color picks its own name, stats, muli and type colors and its layout template;
            ' comments always use the general comment color.
            Select Case myItem.Color
                Case "Gold"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Uniques.Stats) & myStatsText & "[/COLOR]"
                    ' With linking on, uniques and sets use the [UNIQUE] or [SET] tag instead of a
                    ' name color; the HTML preview maps these tags to fixed colors.
                    If myShop.Layout.LinkUniqueItems Then
                        myName = "[UNIQUE]" & myItem.Name & "[/UNIQUE]"
                    Else
                        myName = GetColorTagBeginFromColor(myShop.Colors.Uniques.Name) & myItem.Name & "[/COLOR]"
                    End If
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Uniques.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Uniques.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutUniques.Layout

                Case "RW"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Uniques.Stats) & myStatsText & "[/COLOR]"
                    myName = GetColorTagBeginFromColor(myShop.Colors.Uniques.Name) & myItem.Name & "[/COLOR]"
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Uniques.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Uniques.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutRWs.Layout

                Case "Grün"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Sets.Stats) & myStatsText & "[/COLOR]"
                    If myShop.Layout.LinkSetItems Then
                        myName = "[SET]" & myItem.Name & "[/SET]"
                    Else
                        myName = GetColorTagBeginFromColor(myShop.Colors.Sets.Name) & myItem.Name & "[/COLOR]"
                    End If
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Sets.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Sets.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutSets.Layout

                Case "Gelb"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Rares.Stats) & myStatsText & "[/COLOR]"
                    myName = GetColorTagBeginFromColor(myShop.Colors.Rares.Name) & myItem.Name & "[/COLOR]"
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Rares.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Rares.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutRares.Layout

                Case "Blau"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Magics.Stats) & myStatsText & "[/COLOR]"
                    myName = GetColorTagBeginFromColor(myShop.Colors.Magics.Name) & myItem.Name & "[/COLOR]"
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Magics.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Magics.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutMagics.Layout

                Case "Grau"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Graue.Stats) & myStatsText & "[/COLOR]"
                    myName = GetColorTagBeginFromColor(myShop.Colors.Graue.Name) & myItem.Name & "[/COLOR]"
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Graue.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Graue.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutGraue.Layout

                Case "Weiss"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Weisse.Stats) & myStatsText & "[/COLOR]"
                    myName = GetColorTagBeginFromColor(myShop.Colors.Weisse.Name) & myItem.Name & "[/COLOR]"
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Weisse.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Weisse.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutWeisse.Layout

                Case "Orange"
                    myStatsText = GetColorTagBeginFromColor(myShop.Colors.Crafted.Stats) & myStatsText & "[/COLOR]"
                    myName = GetColorTagBeginFromColor(myShop.Colors.Crafted.Name) & myItem.Name & "[/COLOR]"
                    myMuli = GetColorTagBeginFromColor(myShop.Colors.Crafted.Muli) & myItem.Muli & "[/COLOR]"
                    myComment = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Comment) & myItem.Comment & "[/COLOR]"
                    myTypeColored = GetColorTagBeginFromColor(myShop.Colors.Crafted.Type) & myItem.Type & "[/COLOR]"
                    myLayout = myShop.Layout.LayoutCrafted.Layout

            End Select

            ' The template is wrapped in the separator color, so its literal text is colored while
            ' each placeholder brings its own tags. Placeholders not listed below stay as written.
            myLayout = GetColorTagBeginFromColor(myShop.Colors.Allgemein.Seperatoren) & myLayout
            myLayout = myLayout & "[/COLOR]"

            myLayout = myLayout.Replace("[Name]", myName)
            ' [Typ] receives myItem.Type, not the category used for grouping.
            myLayout = myLayout.Replace("[Typ]", myTypeColored)
            myLayout = myLayout.Replace("[Stats]", myStatsText)
            myLayout = myLayout.Replace("[Muli]", myMuli)
            myLayout = myLayout.Replace("[Comment]", myComment)

            ' The ":new:" mark is written only when the option on FShop is on and the item's
            ' Timestamp is later than the date chosen on FShop's form.
            If FShop.NeuFunktion And FShop.frmShop.DateTimePicker.Value < myItem.Timestamp Then
                myScript &= ":new:"
            End If
            myScript &= myLayout
            ' The tab marks the end of each item. Splitting cuts only right after a tab, and all
            ' tabs are removed before the text is shown.
            myScript &= vbTab
            myScript &= NewLine
        Next

        ' Closes the size tag opened before the items and appends the shop's closing text in the
        ' standard color.
        myScript &= "[/SIZE]"
        myScript &= NewLine
        myScript &= GetColorTagBeginFromColor(myShop.Colors.Allgemein.Standard)
        myScript &= myShop.Anhang
        myScript &= "[/COLOR]"
      
        Dim myTextArray As String() 'Auffangarray für Ersetzungsliste

        Dim myText As String = Nothing

        ' The replacement pass runs in two cases: Long2Short on with Long2ShortTxt.xml present, or
        ' Long2Short off with LongTxt.xml present. Only then are [Timestamp] and both index
        ' placeholders filled and the file's rules applied; otherwise the placeholders stay in the
        ' text.
        If System.IO.File.Exists(Application.StartupPath & Path.DirectorySeparatorChar & "Long2ShortTxt.xml") And myShop.Layout.Long2Short Then

            'Long2Short Datei gefunden

            myScript = myScript.Replace(" bis ", "-")
            ' Now is converted to text implicitly, in the format of the current culture.
            myScript = myScript.Replace("[Timestamp]", Now)
            myScript = myScript.Replace("[InhaltShort]", sinhaltShort)
            ' With short stats the long index's entries also read "- eth" for ethereal types.
            myScript = myScript.Replace("[InhaltLong]", sinhaltLong.Replace("- Ätherisch", "- eth"))

            'Read Long2Short
            Dim myReader As New System.Xml.XmlTextReader(Application.StartupPath & Path.DirectorySeparatorChar & "Long2ShortTxt.xml")
            ' With no resolver, external DTDs or entities referenced by the file are not fetched.
            myReader.XmlResolver = Nothing

            'Ganze Datei-Content in string einlesen
            Try
                ' Node values of every kind are trimmed and concatenated. Line breaks inside a
                ' text node survive and become the rule separators.
                While myReader.Read
                    myText = myText & myReader.Value.Trim
                End While
            Finally
                myReader.Close()
            End Try

            'Aufteilen
            myTextArray = myText.Split(New Char() {CChar(vbCrLf)})


            ' Each non-blank piece is a rule: the text before the first "=" is a case-insensitive
            ' regular expression, and the text between the first and second "=" is its
            ' replacement. Rules apply in file order, each to the previous result. The For Each
            ' keeps walking the original array even though myTextArray is reassigned inside.
            For Each myReplace As String In myTextArray

                If myReplace.Trim <> "" Then

                    'splitte Suchen=Ersetzen
                    myTextArray = myReplace.Split(New Char() {"="})
                    ' The replacement follows Regex substitution syntax, so $1 and similar refer
                    ' to groups of the pattern.
                    myScript = Regex.Replace(myScript, myTextArray(0).Trim, myTextArray(1).Trim, RegexOptions.IgnoreCase)

                End If

            Next

        Else

            ' Same pass for the long form: the long index keeps "Ätherisch", and LongTxt.xml
            ' supplies the rules.
            If System.IO.File.Exists(Application.StartupPath & Path.DirectorySeparatorChar & "LongTxt.xml") And Not myShop.Layout.Long2Short Then
                'Long Datei gefunden

                myScript = myScript.Replace(" bis ", "-")
                myScript = myScript.Replace("[Timestamp]", Now)
                myScript = myScript.Replace("[InhaltShort]", sinhaltShort)
                myScript = myScript.Replace("[InhaltLong]", sinhaltLong)

                'Read Long
                Dim myReader As New System.Xml.XmlTextReader(Application.StartupPath & Path.DirectorySeparatorChar & "LongTxt.xml")
                myReader.XmlResolver = Nothing

                'Ganze Datei-Content in string einlesen
                Try
                    While myReader.Read
                        myText = myText & myReader.Value.Trim
                    End While
                Finally
                    myReader.Close()
                End Try

                'Aufteilen
                myTextArray = myText.Split(New Char() {CChar(vbCrLf)})

                For Each myReplace As String In myTextArray
                    If myReplace.Trim <> "" Then

                        'splitte Suchen=Ersetzen
                        myTextArray = myReplace.Split(New Char() {"="})
                        myScript = Regex.Replace(myScript, myTextArray(0).Trim, myTextArray(1).Trim, RegexOptions.IgnoreCase)

                    End If

                Next
            End If
        End If

        ' Character limit per posting; above it, break lines are inserted and the user is told how
        ' many parts result.
        Dim fMax As Integer = 70000

        If myScript.Length > fMax Then
            Dim posStart As Integer = 0
            Dim pos As Integer = 0
            Dim posLast As Integer = 0
            Dim AnzahlTrennungen As Integer

            Dim Trennstellen As New ArrayList
            ' Breaks are inserted until the rest fits. Since each part ends at an item boundary,
            ' there can be more breaks than the length divided by the limit: 139000 characters may
            ' need 2 breaks and so 3 parts.
            Do
                ' The inner loop walks from tab to tab. When a tab lies beyond posLast + fMax, the
                ' break goes at posStart, just after the previous tab, so the item that overshoots
                ' starts the next part. Example: tabs at 30000, 65000 and 72000 give a break at
                ' 65001.
                Do
                    posStart = pos + 1
                    pos = myScript.IndexOf(vbTab, posStart)
                Loop Until pos > posLast + fMax OrElse pos = -1
                ' When no tab beyond the limit remains, the rest fits and the search ends.
                If pos = -1 Then Exit Do
                Trennstellen.Add(posStart)
                posLast = posStart
            Loop
            AnzahlTrennungen = Trennstellen.Count
            ' Inserting from the last position backward keeps the earlier positions valid, since
            ' each insertion shifts only the text after it.
            Trennstellen.Reverse()

            For Each pos In Trennstellen
                ' Each break closes the size tag, writes a divider line asking for a new posting,
                ' and reopens size 4.
                myScript = myScript.Insert(pos, vbNewLine & "[/SIZE]" & vbNewLine & "--------------------- Ab hier bitte neues Posting beginnen! ---------------------" & vbNewLine & "[size=4]" & vbNewLine)
            Next

            If AnzahlTrennungen + 1 <> myGemeldeteTeile Then
                myGemeldeteTeile = AnzahlTrennungen + 1
                MsgBox("Die eingestellte Grenze von " & fMax & " Zeichen wurde überschritten." & vbNewLine & "Das Skript wurde in " & AnzahlTrennungen + 1 & " Teile unterteilt.")
            End If
        End If

        'Alle temp. Tabs entfernen
        TBScript.Text = myScript.Replace(vbTab, "")

    End Sub

    Private Enum enuSort
        Name = 0
        ColorAndName = 1
        TypeAndName = 2
        ColorAndTypeAndName = 3
    End Enum

    ''' <summary>
    ''' Sorts myShop.Items in place, so the shop's own list keeps this order after generation. The
    ''' color comparers also receive the LLPvP and set-name flags, and the type comparers receive
    ''' the base item list.
    ''' </summary>
    Private Sub SortShopItems(ByVal Sort As enuSort)

        Select Case Sort
            Case enuSort.Name
                myShop.Items.Sort(New ItemNameComparer)
            Case enuSort.ColorAndName
                myShop.Items.Sort(New ItemColorNameComparer(myShop.Layout.LLPvP, myShop.Layout.Setnames))
            Case enuSort.TypeAndName
                myShop.Items.Sort(New ItemTypeNameComparer(myfrmMain.BaseItems))
            Case enuSort.ColorAndTypeAndName
                myShop.Items.Sort(New ItemColorTypeNameComparer(myfrmMain.BaseItems, myShop.Layout.LLPvP, myShop.Layout.Setnames))
        End Select

    End Sub

    ''' <summary>
    ''' Returns the first reference entry whose normalized name and color both equal the item's, or
    ''' Nothing if none matches.
    ''' </summary>
    Private Function GetSetOrUniqueItem(ByVal Item As clsItem) As clsSetAndUniqueItem

        For Each mySetAndUniqueItem As clsSetAndUniqueItem In myfrmMain.SetAndUniqueItems
            If NormalizeItemName(mySetAndUniqueItem.Name) = NormalizeItemName(Item.Name) And mySetAndUniqueItem.Color = Item.Color Then
                Return mySetAndUniqueItem
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Same matching as GetSetOrUniqueItem, over myfrmMain.RWItems.
    ''' </summary>
    Private Function GetRWItem(ByVal Item As clsItem) As clsRWItem

        For Each myRWItem As clsRWItem In myfrmMain.RWItems
            If NormalizeItemName(myRWItem.Name) = NormalizeItemName(Item.Name) And myRWItem.Color = Item.Color Then
                Return myRWItem
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Gibt einen Byte-Wert als Hex-String zurück
    ''' </summary>
    Private Function ByteToHex(ByVal [Byte] As Byte) As String
        ' Produces two uppercase hex digits including a leading zero. For example, 183 gives high
        ' nibble 11, which is "B", and low nibble 183 - 176 = 7, so the result is "B7"; 5 gives
        ' "05".
        Dim fResult As String = Nothing
        Dim fByte As Byte

        'High-Nibble
        fByte = [Byte] >> 4

        Select Case fByte
            Case 0 To 9
                fResult = CStr(fByte)
            Case 10
                fResult = "A"
            Case 11
                fResult = "B"
            Case 12
                fResult = "C"
            Case 13
                fResult = "D"
            Case 14
                fResult = "E"
            Case 15
                fResult = "F"
        End Select

        'Low-Nibble
        fByte = [Byte] - (fByte << 4)

        Select Case fByte
            Case 0 To 9
                fResult &= CStr(fByte)
            Case 10
                fResult &= "A"
            Case 11
                fResult &= "B"
            Case 12
                fResult &= "C"
            Case 13
                fResult &= "D"
            Case 14
                fResult &= "E"
            Case 15
                fResult &= "F"
        End Select

        Return fResult

    End Function

    ''' <summary>
    ''' Lowercases, trims, and removes apostrophes, spaces and hyphens, so "Ab'c De-f" and "abc def"
    ''' both become "abcdef".
    ''' </summary>
    Private Function NormalizeItemName(ByVal Name As String) As String
        Name = Name.ToLower.Trim
        Name = Name.Replace("'", "")
        Name = Name.Replace(" ", "")
        Name = Name.Replace("-", "")
        Return Name
    End Function

    ''' <summary>
    ''' Uses only red, green and blue and ignores alpha; Color.Red gives "[COLOR=#FF0000]".
    ''' </summary>
    Private Function GetColorTagBeginFromColor(ByVal clr As System.Drawing.Color) As String
        'Gibt das Begin-Tag aus eine Color zurück
        Return "[COLOR=#" & ByteToHex(clr.R) & ByteToHex(clr.G) & ByteToHex(clr.B) & "]"
    End Function

    ''' <summary>
    ''' The result is the type's full name, an underscore and the shop ID; for shop ID 7 it ends in
    ''' "_7".
    ''' </summary>
    Protected Overrides Function GetPersistString() As String

        'Mit GetPersistString wird der instanzübergreifende Key festgelegt
        'Mit dem Key kann jedem Fenster der zugehörige Shop zugeordnet werden
        Return Me.GetType().FullName & "_" & CStr(myShop.ID)

    End Function

    Private Sub myCloseTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCloseTimer.Tick
        ' Stopped first so the timer does not tick again while the window closes.
        myCloseTimer.Stop()

        'Das Form hat kein Item => ignorieren. Das ist der Fall, wenn nach dem start des Programms die Forms wieder hergestellt werden 
        Me.Close()

    End Sub

    ''' <summary>
    ''' Converts the text currently in TBScript, without regenerating it, into HTML in
    ''' FShop.ScriptTextasHTML, then shows FShop_HTML. Special tags are replaced before the generic
    ''' patterns, each non-greedy (.+?) stops at the first "]", and [SIZE=n] matches only a single
    ''' digit.
    ''' </summary>
    Private Sub TSMHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMHTML.Click

        FShop.ScriptTextasHTML = "<span style=""font-size:10pt"">"
        FShop.ScriptTextasHTML &= "<font face=""verdana, geneva, lucida, 'lucida grande', arial, helvetica, sans-serif;"">"
        FShop.ScriptTextasHTML &= Me.TBScript.Text
        FShop.ScriptTextasHTML &= "</font></span>"

        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace("[UNIQUE]", "<font color=""#908858"">")
        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace("[/UNIQUE]", "</font>")

        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace("[SET]", "<font color=""#00C400"">")
        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace("[/SET]", "</font>")

        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace("[HIGHLIGHT]", "<font color=""red""><b>")
        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace("[/HIGHLIGHT]", "</b></font>")

        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace(":new:", "<font color=""red""><b>(neu)</b></font>")

        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[B\]", "<B>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/B\]", "</B>", RegexOptions.IgnoreCase)

        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[I\]", "<I>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/I\]", "</I>", RegexOptions.IgnoreCase)

        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[U\]", "<U>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/U\]", "</U>", RegexOptions.IgnoreCase)

        ' Captured values are inserted unquoted, so "[COLOR=#FF0000]" becomes "<font
        ' color=#FF0000>".
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[COLOR=(.+?)\]", "<font color=$1>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/COLOR\]", "</font>", RegexOptions.IgnoreCase)

        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[SIZE=(\d)\]", "<font size=$1>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/SIZE\]", "</font>", RegexOptions.IgnoreCase)

        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[URL=(.+?)\]", "<a href=$1>", RegexOptions.IgnoreCase)
        ' Anchors and jump links become named anchors and "#" links, so the index entries also
        ' work in the preview.
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[ANKER=(.+?)\]", "<a name=$1>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[SPRUNG=(.+?)\]", "<a href=#$1>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[MO=(.+?)\]", "<acronym title=$1>", RegexOptions.IgnoreCase)

        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/URL\]", "</a>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/ANKER\]", "</a>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/SPRUNG\]", "</a>", RegexOptions.IgnoreCase)
        FShop.ScriptTextasHTML = Regex.Replace(FShop.ScriptTextasHTML, "\[/MO\]", "</acronym>", RegexOptions.IgnoreCase)

        ' Keeps the line breaks and adds a <br /> before each, since HTML ignores plain line
        ' breaks.
        FShop.ScriptTextasHTML = FShop.ScriptTextasHTML.Replace(vbNewLine, "<br />" & vbNewLine)

        FShop_HTML.Show()

    End Sub

    Private Sub TSMCopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMCopyToClipboard.Click
        ' Copies the text as shown: after replacements and splitting, with the tabs already
        ' removed.
        Clipboard.SetDataObject(TBScript.Text)
    End Sub

    Private Sub InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InZwischenablageKopierenUndTimestampSetzenToolStripMenuItem.Click
        Clipboard.SetDataObject(TBScript.Text)
        ' Besides copying, records Now as the shop's Timestamp.
        myShop.Timestamp = Now
    End Sub
End Class
