' Schlichtes Thema für DockPanelSuite 3.1.1 als Ersatz für die nicht zu habenden Themen-Pakete
' (ThemeVS2003/2005/2012/2015), nicht eines davon: Ohne Thema zeigt ein DockPanel nichts. Es liefert
' die Fabriken, die ThemeBase.ApplyTo verlangt, und zeichnet Reiter, Titelleisten und die Leisten
' automatisch ausgeblendeter Bereiche als Text in einfachen Rechtecken, ohne Bilder. Wo die
' Bibliothek eigene Klassen hat, werden diese benutzt (DockPane.SplitterControlBase, DockIndicator,
' DragForm, DockPanelSkin für die Farben). Ziehen zum Andocken (Zielfelder, Umriss) gibt es nur unter
' Windows; unter Mono lässt DockPanelSuite es nicht zu. Bei DocumentStyle.DockingMdi legen die Bereiche
' (Klasse Bereich) den MDI-Client über den Inhaltsbereich der Dokumente.
Imports System.Drawing.Drawing2D
Imports WeifenLuo.WinFormsUI.Docking

''' <summary>Schlichtes Thema für ein DockPanel; vor dem ersten Anzeigen eines Inhalts zuweisen.</summary>
Public Class EinfachesDockThema
    Inherits ThemeBase
    Implements DockPanelExtender.IDockPaneFactory, DockPanelExtender.IDockPaneStripFactory, DockPanelExtender.IDockPaneCaptionFactory,
        DockPanelExtender.IAutoHideStripFactory, DockPanelExtender.IAutoHideWindowFactory,
        DockPanelExtender.IDockWindowFactory, DockPanelExtender.IDockPaneSplitterControlFactory,
        DockPanelExtender.IWindowSplitterControlFactory, DockPanelExtender.IDockOutlineFactory,
        DockPanelExtender.IDockIndicatorFactory, DockPanelExtender.IPaneIndicatorFactory,
        DockPanelExtender.IPanelIndicatorFactory

    Public Sub New()
        Skin = New DockPanelSkin()
        With Skin.DockPaneStripSkin
            .DocumentGradient.DockStripGradient.StartColor = SystemColors.ControlDark
            .DocumentGradient.ActiveTabGradient.StartColor = SystemColors.Window
            .ToolWindowGradient.ActiveTabGradient.StartColor = SystemColors.Window
            .ToolWindowGradient.ActiveCaptionGradient.StartColor = SystemColors.ActiveCaption
            .ToolWindowGradient.ActiveCaptionGradient.TextColor = SystemColors.ActiveCaptionText
            .ToolWindowGradient.InactiveCaptionGradient.StartColor = SystemColors.InactiveCaption
            .ToolWindowGradient.InactiveCaptionGradient.TextColor = SystemColors.InactiveCaptionText
        End With
        Skin.AutoHideStripSkin.TabGradient.StartColor = SystemColors.Window

        Extender.DockPaneFactory = Me
        Extender.DockPaneStripFactory = Me
        Extender.DockPaneCaptionFactory = Me
        Extender.AutoHideStripFactory = Me
        Extender.AutoHideWindowFactory = Me
        Extender.DockWindowFactory = Me
        Extender.DockPaneSplitterControlFactory = Me
        Extender.WindowSplitterControlFactory = Me
        Extender.DockOutlineFactory = Me
        Extender.DockIndicatorFactory = Me
        Extender.PaneIndicatorFactory = Me
        Extender.PanelIndicatorFactory = Me
    End Sub

#Region "Fabriken"

    Private Function NeuerBereich(ByVal inhalt As IDockContent, ByVal zustand As DockState, ByVal zeigen As Boolean) As DockPane Implements DockPanelExtender.IDockPaneFactory.CreateDockPane
        Return New Bereich(inhalt, zustand, zeigen)
    End Function

    Private Function NeuerBereich(ByVal inhalt As IDockContent, ByVal fenster As FloatWindow, ByVal zeigen As Boolean) As DockPane Implements DockPanelExtender.IDockPaneFactory.CreateDockPane
        Return New Bereich(inhalt, fenster, zeigen)
    End Function

    Private Function NeuerBereich(ByVal inhalt As IDockContent, ByVal vorher As DockPane, ByVal ausrichtung As DockAlignment, ByVal anteil As Double, ByVal zeigen As Boolean) As DockPane Implements DockPanelExtender.IDockPaneFactory.CreateDockPane
        Return New Bereich(inhalt, vorher, ausrichtung, anteil, zeigen)
    End Function

    Private Function NeuerBereich(ByVal inhalt As IDockContent, ByVal fensterRahmen As Rectangle, ByVal zeigen As Boolean) As DockPane Implements DockPanelExtender.IDockPaneFactory.CreateDockPane
        Return New Bereich(inhalt, fensterRahmen, zeigen)
    End Function

    Private Function Reiter(ByVal pane As DockPane) As DockPaneStripBase Implements DockPanelExtender.IDockPaneStripFactory.CreateDockPaneStrip
        Return New Reiterleiste(pane)
    End Function

    Private Function Titel(ByVal pane As DockPane) As DockPaneCaptionBase Implements DockPanelExtender.IDockPaneCaptionFactory.CreateDockPaneCaption
        Return New Titelleiste(pane)
    End Function

    Private Function AutoHideReiter(ByVal panel As DockPanel) As AutoHideStripBase Implements DockPanelExtender.IAutoHideStripFactory.CreateAutoHideStrip
        Return New AutoHideLeiste(panel)
    End Function

    Private Function AutoHideBereich(ByVal panel As DockPanel) As DockPanel.AutoHideWindowControl Implements DockPanelExtender.IAutoHideWindowFactory.CreateAutoHideWindow
        Return New AutoHideFenster(panel)
    End Function

    Private Function Fenster(ByVal panel As DockPanel, ByVal zustand As DockState) As DockWindow Implements DockPanelExtender.IDockWindowFactory.CreateDockWindow
        Return New DockFenster(panel, zustand)
    End Function

    Private Function BereichsTrenner(ByVal pane As DockPane) As DockPane.SplitterControlBase Implements DockPanelExtender.IDockPaneSplitterControlFactory.CreateSplitterControl
        Return New DockPane.SplitterControlBase(pane)
    End Function

    Private Function FensterTrenner(ByVal host As ISplitterHost) As SplitterBase Implements DockPanelExtender.IWindowSplitterControlFactory.CreateSplitterControl
        Return New Trenner(host)
    End Function

    Private Function Umriss() As DockOutlineBase Implements DockPanelExtender.IDockOutlineFactory.CreateDockOutline
        Return New Zielumriss()
    End Function

    Private Function Anzeige(ByVal handler As DockPanel.DockDragHandler) As DockPanel.DockDragHandler.DockIndicator Implements DockPanelExtender.IDockIndicatorFactory.CreateDockIndicator
        Return New DockPanel.DockDragHandler.DockIndicator(handler)
    End Function

    Private Function Raute(ByVal thema As ThemeBase) As DockPanel.IPaneIndicator Implements DockPanelExtender.IPaneIndicatorFactory.CreatePaneIndicator
        Return New Andockzeiger()
    End Function

    Private Function Randzeiger(ByVal seite As DockStyle, ByVal thema As ThemeBase) As DockPanel.IPanelIndicator Implements DockPanelExtender.IPanelIndicatorFactory.CreatePanelIndicator
        Return New Andockzeiger(seite)
    End Function

#End Region

    ''' <summary>Schreibt Text mittig und mit "…" gekürzt in ein Rechteck.</summary>
    Private Shared Sub Beschriften(ByVal g As Graphics, ByVal text As String, ByVal schrift As Font, ByVal r As Rectangle, ByVal farbe As Color)
        TextRenderer.DrawText(g, text, schrift, r, farbe, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or
                              TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
    End Sub

    ''' <summary>Zeichnet ein Kreuz (Schließen) in ein Knopf-Rechteck.</summary>
    Private Shared Sub KreuzZeichnen(ByVal g As Graphics, ByVal r As Rectangle, ByVal farbe As Color)
        Dim innen = Rectangle.Inflate(r, -r.Width \ 4, -r.Height \ 4)
        Using stift As New Pen(farbe, 2)
            g.DrawLine(stift, innen.Left, innen.Top, innen.Right, innen.Bottom)
            g.DrawLine(stift, innen.Left, innen.Bottom, innen.Right, innen.Top)
        End Using
    End Sub

    ''' <summary>
    ''' Bereich der Bibliothek. Bei DocumentStyle.DockingMdi sind die Dokumente MDI-Kindfenster im
    ''' MDI-Client des Formulars; die Bibliothek legt ihn hinter das DockPanel und schneidet mit Region ein
    ''' Loch in dessen Fläche. Mono (X11) schneidet Kindfenster nicht nach Region zu, der MDI-Client bliebe
    ''' verdeckt. Darum legt ein Dokumentbereich ihn vor das DockPanel, genau über seinen Inhaltsbereich;
    ''' ohne Dokumente bleibt er dort als leere MDI-Fläche.
    ''' </summary>
    Private Class Bereich
        Inherits DockPane

        Private myMdiClient As MdiClient

        Public Sub New(ByVal inhalt As IDockContent, ByVal zustand As DockState, ByVal zeigen As Boolean)
            MyBase.New(inhalt, zustand, zeigen)
        End Sub

        Public Sub New(ByVal inhalt As IDockContent, ByVal fenster As FloatWindow, ByVal zeigen As Boolean)
            MyBase.New(inhalt, fenster, zeigen)
        End Sub

        Public Sub New(ByVal inhalt As IDockContent, ByVal vorher As DockPane, ByVal ausrichtung As DockAlignment, ByVal anteil As Double, ByVal zeigen As Boolean)
            MyBase.New(inhalt, vorher, ausrichtung, anteil, zeigen)
        End Sub

        Public Sub New(ByVal inhalt As IDockContent, ByVal fensterRahmen As Rectangle, ByVal zeigen As Boolean)
            MyBase.New(inhalt, fensterRahmen, zeigen)
        End Sub

        ''' <summary>Der MDI-Client, wenn dies ein Dokumentbereich bei DockingMdi ist, sonst Nothing.</summary>
        Private Function MdiClientDavor() As MdiClient
            If DockState <> DockState.Document OrElse DockPanel.DocumentStyle <> DocumentStyle.DockingMdi OrElse DockPanel.Parent Is Nothing Then Return Nothing
            Return DockPanel.Parent.Controls.OfType(Of MdiClient)().FirstOrDefault()
        End Function

        ''' <summary>
        ''' Die Bibliothek setzt das aktive Dokument auf diese Fläche, umgerechnet in den MDI-Client: ohne
        ''' dessen Rand, damit es genau seine Innenfläche füllt (sonst zeigt Monos MDI-Client Rollbalken).
        ''' </summary>
        Protected Overrides ReadOnly Property ContentRectangle As Rectangle
            Get
                Dim mdi = MdiClientDavor()
                If mdi Is Nothing Then Return MyBase.ContentRectangle
                Dim r = Rectangle.Inflate(MyBase.ContentRectangle, (mdi.ClientSize.Width - mdi.Width) \ 2, (mdi.ClientSize.Height - mdi.Height) \ 2)
                ' Nie kleiner als leer: ein Formular mit negativer Größe lässt Monos GDI+ beim Zeichnen scheitern.
                Return New Rectangle(r.Location, New Size(Math.Max(0, r.Width), Math.Max(0, r.Height)))
            End Get
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim mdi = MdiClientDavor()
            If mdi Is Nothing OrElse DisplayingContents.Count = 0 Then Exit Sub
            If myMdiClient Is Nothing Then
                myMdiClient = mdi
                AddHandler mdi.DockChanged, AddressOf MdiClientGefuellt
            End If
            Dim formular = DockPanel.Parent
            Dim ziel = formular.RectangleToClient(RectangleToScreen(MyBase.ContentRectangle))
            ziel.Size = New Size(Math.Max(0, ziel.Width), Math.Max(0, ziel.Height))
            If mdi.Dock <> DockStyle.None Then
                mdi.Dock = DockStyle.None
                ' Mono übernimmt dabei nur die zuletzt gesetzten Maße, ohne das Fenster zu verschieben; über andere
                ' kommt es an seinen Platz. Beim Layout des MDI-Clients setzt die Bibliothek das aktive Dokument neu.
                mdi.Bounds = New Rectangle(ziel.X, ziel.Y, ziel.Width + 1, ziel.Height)
                mdi.Bounds = ziel
                mdi.PerformLayout()
            End If
            mdi.Bounds = ziel
            If formular.Controls.GetChildIndex(mdi) > formular.Controls.GetChildIndex(DockPanel) Then
                formular.Controls.SetChildIndex(mdi, formular.Controls.GetChildIndex(DockPanel))
            End If
            For i = 0 To DisplayingContents.Count - 1
                Dim dokument = DisplayingContents(i).DockHandler.Form
                RemoveHandler dokument.FormClosing, AddressOf DokumentSchliesst
                AddHandler dokument.FormClosing, AddressOf DokumentSchliesst
            Next
            NurAktivesZeigen()
        End Sub

        ''' <summary>Sichtbar geworden, stellt die Bibliothek den MDI-Client wieder auf DockStyle.Fill.</summary>
        Private Sub MdiClientGefuellt(ByVal sender As Object, ByVal e As EventArgs)
            If myMdiClient.Dock <> DockStyle.None Then PerformLayout()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso myMdiClient IsNot Nothing Then RemoveHandler myMdiClient.DockChanged, AddressOf MdiClientGefuellt
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Schließt sich ein MDI-Kindfenster, gibt Monos MDI-Client es frei und liest danach dessen MdiParent,
        ''' den die Bibliothek beim Freigeben schon gelöscht hat (NullReferenceException, danach endet das
        ''' Programm). Aus dem MDI-Client genommen, bevor es sich schließt, läuft dieser Weg nicht.
        ''' </summary>
        Private Sub DokumentSchliesst(ByVal sender As Object, ByVal e As FormClosingEventArgs)
            Dim dokument = CType(sender, Form)
            If e.Cancel OrElse dokument.Parent Is Nothing Then Exit Sub
            dokument.Visible = False
            dokument.Parent.Controls.Remove(dokument)
        End Sub

        ''' <summary>
        ''' Die Bibliothek schiebt die übrigen Dokumente links aus dem MDI-Client hinaus, wofür Monos MDI-Client
        ''' Rollbalken zeigt; sie sind darum unsichtbar, und Monos ActiveMdiChild ist das vorderste sichtbare.
        ''' Deactivate des bisherigen und Activated des neuen meldet Mono nur, wenn beim Aktivieren das bisherige
        ''' vorn liegt und das aktive Steuerelement des Formulars ist; die Bibliothek hat aber schon das neue nach
        ''' vorn geholt, und ein Klick auf den Reiter lässt den Fokus im DockPanel. Sichtbar werden und Verbergen
        ''' aktivieren bei Mono, ohne MdiChildActivate auszulösen (das die Bibliothek hierher zurückführte).
        ''' (DisplayingContents zählt nur über den Index.) Senkrechte ToolStrips ordnet Mono nicht an, solange
        ''' sie verborgen sind, und danach erst, wenn sich ihre Größe ändert: sie werden beim Zeigen angeordnet.
        ''' </summary>
        Public Sub NurAktivesZeigen()
            If MdiClientDavor() Is Nothing OrElse ActiveContent Is Nothing Then Exit Sub
            Dim aktiv = ActiveContent.DockHandler.Form
            Dim warVerborgen = Not aktiv.Visible
            For i = 0 To DisplayingContents.Count - 1
                Dim bisher = DisplayingContents(i).DockHandler.Form
                If bisher IsNot aktiv AndAlso bisher.Visible Then
                    bisher.BringToFront()
                    CType(DockPanel.Parent, Form).ActiveControl = bisher
                    aktiv.Visible = True
                    bisher.Visible = False
                End If
            Next
            aktiv.Visible = True
            If warVerborgen Then LeistenAnordnen(aktiv)
        End Sub

        Private Shared Sub LeistenAnordnen(ByVal steuerelement As Control)
            For Each kind As Control In steuerelement.Controls
                If TypeOf kind Is ToolStrip Then kind.PerformLayout() Else LeistenAnordnen(kind)
            Next
        End Sub
    End Class

    ''' <summary>Reiterleiste eines Bereichs: oben bei Dokumenten (mit Schließen-Knopf rechts), unten bei Werkzeugfenstern.</summary>
    Private Class Reiterleiste
        Inherits DockPaneStripBase

        Public Sub New(ByVal pane As DockPane)
            MyBase.New(pane)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Private ReadOnly Property IstDokument As Boolean
            Get
                Return Appearance = DockPane.AppearanceStyle.Document
            End Get
        End Property

        Private ReadOnly Property Farben As DockPaneStripGradient
            Get
                If IstDokument Then Return DockPane.DockPanel.Theme.Skin.DockPaneStripSkin.DocumentGradient
                Return DockPane.DockPanel.Theme.Skin.DockPaneStripSkin.ToolWindowGradient
            End Get
        End Property

        Private ReadOnly Property SchliessenKnopf As Rectangle
            Get
                If Not IstDokument Then Return Rectangle.Empty
                Dim seite = Height - 6
                Return New Rectangle(Width - seite - 3, 3, seite, seite)
            End Get
        End Property

        Protected Overrides Function MeasureHeight() As Integer
            Return Font.Height + 8
        End Function

        ''' <summary>Legt die Rechtecke der Reiter fest; passen sie nicht, werden alle gleichmäßig schmaler.</summary>
        Private Sub Anordnen()
            Dim platz = Width - 4 - If(IstDokument, SchliessenKnopf.Width + 6, 0)
            Dim breiten As New List(Of Integer)
            For Each t As Tab In Tabs
                breiten.Add(TextRenderer.MeasureText(t.Content.DockHandler.TabText, Font).Width + 14)
            Next
            Dim summe = breiten.Sum()
            Dim x = 2
            For i = 0 To breiten.Count - 1
                Dim breite = breiten(i)
                If summe > platz Then breite = Math.Max(16, CInt(CLng(breite) * Math.Max(platz, 0) \ summe))
                Tabs(i).Rectangle = New Rectangle(x, If(IstDokument, 3, 0), breite, Height - 3)
                x += breite
            Next
        End Sub

        Protected Overloads Overrides Function HitTest(ByVal point As Point) As Integer
            Anordnen()
            For i = 0 To Tabs.Count - 1
                If Tabs(i).Rectangle.Value.Contains(point) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub EnsureTabVisible(ByVal content As IDockContent)
            ' Alle Reiter sind immer ganz in der Leiste (Anordnen macht sie schmaler), also nur neu zeichnen.
            Invalidate()
        End Sub

        Protected Overrides Function GetTabBounds(ByVal tab As Tab) As Rectangle
            Anordnen()
            Return tab.Rectangle.GetValueOrDefault()
        End Function

        Public Overrides Function GetOutline(ByVal index As Integer) As GraphicsPath
            Anordnen()
            Dim umriss As New GraphicsPath(FillMode.Winding)
            umriss.AddRectangle(RectangleToScreen(Tabs(index).Rectangle.Value))
            umriss.AddRectangle(DockPane.RectangleToScreen(DockPane.DisplayingRectangle))
            Return umriss
        End Function

        Protected Overrides Sub OnRefreshChanges()
            ' Ein anderes aktives Dokument meldet die Pane bei DockingMdi nur hierher, ohne Layout.
            Dim bereich = TryCast(DockPane, Bereich)
            If bereich IsNot Nothing Then bereich.NurAktivesZeigen()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Anordnen()
            Dim g = e.Graphics
            Using grund As New SolidBrush(Farben.DockStripGradient.StartColor)
                g.FillRectangle(grund, ClientRectangle)
            End Using
            For Each t As Tab In Tabs
                Dim aktiv = t.Content Is DockPane.ActiveContent
                Dim farbe = If(aktiv, Farben.ActiveTabGradient, Farben.InactiveTabGradient)
                Dim r = t.Rectangle.Value
                Using grund As New SolidBrush(farbe.StartColor)
                    g.FillRectangle(grund, r)
                End Using
                g.DrawRectangle(SystemPens.ControlDarkDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Beschriften(g, t.Content.DockHandler.TabText, Font, r, farbe.TextColor)
            Next
            If IstDokument AndAlso DockPane.ActiveContent IsNot Nothing AndAlso DockPane.ActiveContent.DockHandler.CloseButtonVisible Then
                KreuzZeichnen(g, SchliessenKnopf, SystemColors.ControlText)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left AndAlso SchliessenKnopf.Contains(e.Location) AndAlso DockPane.ActiveContent IsNot Nothing _
               AndAlso DockPane.ActiveContent.DockHandler.CloseButtonVisible Then
                DockPane.CloseActiveContent()
            End If
        End Sub
    End Class

    ''' <summary>Titelleiste eines Werkzeugfensters mit den Knöpfen Schließen und Ausblenden/Andocken.</summary>
    Private Class Titelleiste
        Inherits DockPaneCaptionBase

        Public Sub New(ByVal pane As DockPane)
            MyBase.New(pane)
        End Sub

        Protected Overrides Function MeasureHeight() As Integer
            Return Font.Height + 6
        End Function

        ''' <summary>Knopf 0 schließt, Knopf 1 schaltet zwischen angedockt und automatisch ausgeblendet um.</summary>
        Private Function Knopf(ByVal nummer As Integer) As Rectangle
            Dim seite = Height - 4
            Return New Rectangle(Width - 2 - (nummer + 1) * (seite + 2), 2, seite, seite)
        End Function

        Private Function KnopfBei(ByVal punkt As Point) As Integer
            If SchliessenErlaubt AndAlso Knopf(0).Contains(punkt) Then Return 0
            If AusblendenErlaubt AndAlso Knopf(1).Contains(punkt) Then Return 1
            Return -1
        End Function

        Private ReadOnly Property SchliessenErlaubt As Boolean
            Get
                Return DockPane.ActiveContent IsNot Nothing AndAlso DockPane.ActiveContent.DockHandler.CloseButtonVisible
            End Get
        End Property

        Private ReadOnly Property AusblendenErlaubt As Boolean
            Get
                Return Not DockPane.IsFloat AndAlso DockPane.IsDockStateValid(DockHelper.ToggleAutoHideState(DockPane.DockState))
            End Get
        End Property

        Protected Overrides Sub OnRefreshChanges()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g = e.Graphics
            Dim farben = DockPane.DockPanel.Theme.Skin.DockPaneStripSkin.ToolWindowGradient
            Dim farbe = If(DockPane.IsActivated, farben.ActiveCaptionGradient, farben.InactiveCaptionGradient)
            Using grund As New SolidBrush(farbe.StartColor)
                g.FillRectangle(grund, ClientRectangle)
            End Using
            Dim textRaum = New Rectangle(4, 0, Math.Max(0, Knopf(1).Left - 6), Height)
            TextRenderer.DrawText(g, DockPane.CaptionText, Font, textRaum, farbe.TextColor, TextFormatFlags.Left Or
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            If SchliessenErlaubt Then KreuzZeichnen(g, Knopf(0), farbe.TextColor)
            If AusblendenErlaubt Then
                Dim r = Rectangle.Inflate(Knopf(1), -Knopf(1).Width \ 4, -Knopf(1).Height \ 4)
                Using stift As New Pen(farbe.TextColor, 2)
                    If DockPane.IsAutoHide Then
                        ' Wieder andocken: ein Rahmen wie "Wiederherstellen".
                        g.DrawRectangle(stift, r)
                    Else
                        ' Ausblenden an den Rand: ein Strich wie "Minimieren".
                        g.DrawLine(stift, r.Left, r.Bottom, r.Right, r.Bottom)
                    End If
                End Using
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' Auf einem Knopf beginnt kein Ziehen des Bereichs.
            If KnopfBei(e.Location) < 0 Then MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Select Case KnopfBei(e.Location)
                Case 0
                    DockPane.CloseActiveContent()
                Case 1
                    DockPane.SetDockState(DockHelper.ToggleAutoHideState(DockPane.DockState))
                    If DockPane.IsAutoHide Then DockPane.DockPanel.ActiveAutoHideContent = Nothing
            End Select
        End Sub
    End Class

    ''' <summary>Leisten am Rand des DockPanels mit je einem Reiter für jeden automatisch ausgeblendeten Inhalt.</summary>
    Private Class AutoHideLeiste
        Inherits AutoHideStripBase

        Private Shared ReadOnly myZustaende As DockState() = {DockState.DockTopAutoHide, DockState.DockBottomAutoHide,
                                                              DockState.DockLeftAutoHide, DockState.DockRightAutoHide}

        Public Sub New(ByVal panel As DockPanel)
            MyBase.New(panel)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            AddHandler panel.Layout, AddressOf NachHintenLegen
        End Sub

        Protected Overrides Function MeasureHeight() As Integer
            Return Font.Height + 8
        End Function

        ''' <summary>Alle Reiter mit ihren Rechtecken; in den Leisten links und rechts stehen sie untereinander.</summary>
        Private Function ReiterFelder() As List(Of KeyValuePair(Of Tab, Rectangle))
            Dim felder As New List(Of KeyValuePair(Of Tab, Rectangle))
            For Each zustand In myZustaende
                Dim leiste = GetTabStripRectangle(zustand)
                If leiste.IsEmpty Then Continue For
                Dim senkrecht = (zustand = DockState.DockLeftAutoHide OrElse zustand = DockState.DockRightAutoHide)
                Dim pos = If(senkrecht, leiste.Top, leiste.Left) + 2
                For Each bereich As Pane In GetPanes(zustand)
                    For Each t As Tab In bereich.AutoHideTabs
                        Dim laenge = TextRenderer.MeasureText(t.Content.DockHandler.TabText, Font).Width + 14
                        If senkrecht Then
                            felder.Add(New KeyValuePair(Of Tab, Rectangle)(t, New Rectangle(leiste.X + 1, pos, leiste.Width - 2, laenge)))
                        Else
                            felder.Add(New KeyValuePair(Of Tab, Rectangle)(t, New Rectangle(pos, leiste.Y + 1, laenge, leiste.Height - 2)))
                        End If
                        pos += laenge + 2
                    Next
                    pos += 8
                Next
            Next
            Return felder
        End Function

        Protected Overloads Overrides Function HitTest(ByVal point As Point) As IDockContent
            For Each feld In ReiterFelder()
                If feld.Value.Contains(point) Then Return feld.Key.Content
            Next
            Return Nothing
        End Function

        Protected Overrides Function GetTabBounds(ByVal tab As Tab) As Rectangle
            For Each feld In ReiterFelder()
                If feld.Key Is tab Then Return feld.Value
            Next
            Return Rectangle.Empty
        End Function

        Protected Overrides Sub OnRefreshChanges()
            Invalidate()
        End Sub

        ''' <summary>
        ''' Das DockPanel legt diese Leiste über seine ganze Fläche und beschränkt sie mit Region auf die Ränder.
        ''' Mono (X11) schneidet Kindfenster nicht nach Region zu; ganz hinten verdeckt die Leiste die
        ''' Andockfenster nicht, und ihre Ränder bleiben frei, weil das DockPanel sie dort freihält.
        ''' </summary>
        Private Sub NachHintenLegen(ByVal sender As Object, ByVal e As LayoutEventArgs)
            If Parent IsNot Nothing AndAlso Parent.Controls.GetChildIndex(Me) < Parent.Controls.Count - 1 Then SendToBack()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then RemoveHandler DockPanel.Layout, AddressOf NachHintenLegen
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g = e.Graphics
            Dim skin = DockPanel.Theme.Skin.AutoHideStripSkin
            Using grund As New SolidBrush(skin.DockStripGradient.StartColor)
                g.FillRectangle(grund, ClientRectangle)
            End Using
            For Each feld In ReiterFelder()
                Dim r = feld.Value
                Dim aktiv = feld.Key.Content Is DockPanel.ActiveAutoHideContent
                Using grund As New SolidBrush(If(aktiv, SystemColors.Highlight, skin.TabGradient.StartColor))
                    g.FillRectangle(grund, r)
                End Using
                g.DrawRectangle(SystemPens.ControlDarkDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim farbe = If(aktiv, SystemColors.HighlightText, skin.TabGradient.TextColor)
                Dim text = feld.Key.Content.DockHandler.TabText
                If r.Height > r.Width Then
                    ' Senkrechte Reiter: Text um 90° gedreht.
                    Dim zustand = g.Save()
                    g.TranslateTransform(r.Right, r.Top)
                    g.RotateTransform(90)
                    Using pinsel As New SolidBrush(farbe), format As New StringFormat()
                        format.Alignment = StringAlignment.Center
                        format.LineAlignment = StringAlignment.Center
                        g.DrawString(text, Font, pinsel, New RectangleF(0, 0, r.Height, r.Width), format)
                    End Using
                    g.Restore(zustand)
                Else
                    Beschriften(g, text, Font, r, farbe)
                End If
            Next
        End Sub
    End Class

    ''' <summary>Fenster, in dem ein automatisch ausgeblendeter Bereich aufklappt; der Trenner liegt zur Mitte hin.</summary>
    Private Class AutoHideFenster
        Inherits DockPanel.AutoHideWindowControl

        Public Sub New(ByVal panel As DockPanel)
            MyBase.New(panel)
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            Dim seite = DockStyle.None
            Select Case DockState
                Case DockState.DockLeftAutoHide : seite = DockStyle.Right
                Case DockState.DockRightAutoHide : seite = DockStyle.Left
                Case DockState.DockTopAutoHide : seite = DockStyle.Bottom
                Case DockState.DockBottomAutoHide : seite = DockStyle.Top
            End Select
            If m_splitter.Dock <> seite Then m_splitter.Dock = seite
            Dim sichtbar = DisplayingRectangle
            For Each c As Control In Controls
                Dim bereich = TryCast(c, DockPane)
                If bereich Is Nothing Then Continue For
                If bereich Is ActivePane Then
                    bereich.Bounds = sichtbar
                Else
                    bereich.Bounds = New Rectangle(-sichtbar.Width, sichtbar.Y, sichtbar.Width, sichtbar.Height)
                End If
            Next
            MyBase.OnLayout(levent)
        End Sub
    End Class

    ''' <summary>Andockfenster der Bibliothek; nur weil ihr Konstruktor geschützt ist.</summary>
    Private Class DockFenster
        Inherits DockWindow

        Public Sub New(ByVal panel As DockPanel, ByVal zustand As DockState)
            MyBase.New(panel, zustand)
        End Sub
    End Class

    ''' <summary>Trenner am inneren Rand eines Andock- oder Ausklappfensters; Ziehen ändert dessen Größe.</summary>
    Private Class Trenner
        Inherits SplitterBase

        Private myHost As ISplitterHost

        Public Sub New(ByVal host As ISplitterHost)
            myHost = host
        End Sub

        Protected Overrides ReadOnly Property SplitterSize As Integer
            Get
                If myHost.IsDockWindow Then Return myHost.DockPanel.Theme.Measures.SplitterSize
                Return myHost.DockPanel.Theme.Measures.AutoHideSplitterSize
            End Get
        End Property

        Protected Overrides Sub StartDrag()
            myHost.DockPanel.BeginDrag(myHost, myHost.DragControl.RectangleToScreen(Bounds))
        End Sub
    End Class

    ''' <summary>Halbdurchsichtiges Rechteck, das beim Ziehen eines Inhalts zeigt, wo er landen wird.</summary>
    Private Class Zielumriss
        Inherits DockOutlineBase

        Private myForm As New DragForm()

        Public Sub New()
            myForm.BackColor = SystemColors.ActiveCaption
            myForm.Opacity = 0.5
        End Sub

        Protected Overrides Sub OnShow()
            myForm.Bounds = Zielrechteck()
            myForm.Show(False)
        End Sub

        Protected Overrides Sub OnClose()
            myForm.Close()
        End Sub

        Private Function Zielrechteck() As Rectangle
            If DockTo Is Nothing Then Return FloatWindowBounds
            Dim r As Rectangle
            If TypeOf DockTo Is DockPanel Then
                Dim panel = CType(DockTo, DockPanel)
                r = panel.RectangleToScreen(If(FlagFullEdge, panel.DockArea, panel.DocumentWindowBounds))
                If Dock = DockStyle.Fill Then Return r
                Return Randstreifen(r, 4)
            End If
            r = DockTo.RectangleToScreen(DockTo.ClientRectangle)
            If Dock = DockStyle.Fill Then Return r
            Return Randstreifen(r, 2)
        End Function

        ''' <summary>Der Streifen von r an der Seite Dock, 1/teiler so breit bzw. hoch wie r.</summary>
        Private Function Randstreifen(ByVal r As Rectangle, ByVal teiler As Integer) As Rectangle
            Select Case Dock
                Case DockStyle.Left : Return New Rectangle(r.X, r.Y, r.Width \ teiler, r.Height)
                Case DockStyle.Right : Return New Rectangle(r.Right - r.Width \ teiler, r.Y, r.Width \ teiler, r.Height)
                Case DockStyle.Top : Return New Rectangle(r.X, r.Y, r.Width, r.Height \ teiler)
                Case Else : Return New Rectangle(r.X, r.Bottom - r.Height \ teiler, r.Width, r.Height \ teiler)
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Zielfelder beim Ziehen: als Randzeiger ein Feld für eine Seite des DockPanels, als Raute fünf Felder
    ''' (links, oben, rechts, unten, Mitte) über einem Bereich. Jedes Feld zeigt als dunklen Balken, wohin es andockt.
    ''' </summary>
    Private Class Andockzeiger
        Inherits Control
        Implements DockPanel.IPaneIndicator, DockPanel.IPanelIndicator

        Private Const Feldgroesse As Integer = 28
        Private myFelder As New List(Of KeyValuePair(Of DockStyle, Rectangle))
        Private myStatus As DockStyle = DockStyle.None

        ''' <summary>Raute mit fünf Feldern.</summary>
        Public Sub New()
            FeldAnlegen(DockStyle.Top, 1, 0)
            FeldAnlegen(DockStyle.Left, 0, 1)
            FeldAnlegen(DockStyle.Fill, 1, 1)
            FeldAnlegen(DockStyle.Right, 2, 1)
            FeldAnlegen(DockStyle.Bottom, 1, 2)
            Size = New Size(3 * Feldgroesse, 3 * Feldgroesse)
        End Sub

        ''' <summary>Randzeiger mit einem Feld.</summary>
        Public Sub New(ByVal seite As DockStyle)
            FeldAnlegen(seite, 0, 0)
            Size = New Size(Feldgroesse, Feldgroesse)
        End Sub

        Private Sub FeldAnlegen(ByVal seite As DockStyle, ByVal spalte As Integer, ByVal zeile As Integer)
            myFelder.Add(New KeyValuePair(Of DockStyle, Rectangle)(seite, New Rectangle(spalte * Feldgroesse, zeile * Feldgroesse, Feldgroesse, Feldgroesse)))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            For Each feld In myFelder
                Dim r = feld.Value
                e.Graphics.FillRectangle(SystemBrushes.Window, r)
                e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim innen = Rectangle.Inflate(r, -5, -5)
                Select Case feld.Key
                    Case DockStyle.Left : innen.Width \= 3
                    Case DockStyle.Right : innen = New Rectangle(innen.Right - innen.Width \ 3, innen.Y, innen.Width \ 3, innen.Height)
                    Case DockStyle.Top : innen.Height \= 3
                    Case DockStyle.Bottom : innen = New Rectangle(innen.X, innen.Bottom - innen.Height \ 3, innen.Width, innen.Height \ 3)
                End Select
                e.Graphics.FillRectangle(If(feld.Key = myStatus, SystemBrushes.Highlight, SystemBrushes.ControlDark), innen)
            Next
        End Sub

        Private Function Treffer(ByVal pt As Point) As DockStyle Implements DockPanel.IHitTest.HitTest
            If Not Visible Then Return DockStyle.None
            Dim p = PointToClient(pt)
            For Each feld In myFelder
                If feld.Value.Contains(p) Then Return feld.Key
            Next
            Return DockStyle.None
        End Function

        Private Property Zustand As DockStyle Implements DockPanel.IHitTest.Status
            Get
                Return myStatus
            End Get
            Set(ByVal value As DockStyle)
                myStatus = value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property Umriss As GraphicsPath Implements DockPanel.IPaneIndicator.DisplayingGraphicsPath
            Get
                Dim pfad As New GraphicsPath(FillMode.Winding)
                For Each feld In myFelder
                    pfad.AddRectangle(feld.Value)
                Next
                Return pfad
            End Get
        End Property

        ' Die übrigen Member der Schnittstellen sind die des Steuerelements.
        Private Property ZeigerOrt As Point Implements DockPanel.IPaneIndicator.Location, DockPanel.IPanelIndicator.Location
            Get
                Return Location
            End Get
            Set(ByVal value As Point)
                Location = value
            End Set
        End Property

        Private Property ZeigerSichtbar As Boolean Implements DockPanel.IPaneIndicator.Visible, DockPanel.IPanelIndicator.Visible
            Get
                Return Visible
            End Get
            Set(ByVal value As Boolean)
                Visible = value
            End Set
        End Property

        Private ReadOnly Property ZeigerBreite As Integer Implements DockPanel.IPaneIndicator.Width, DockPanel.IPanelIndicator.Width
            Get
                Return Width
            End Get
        End Property

        Private ReadOnly Property ZeigerHoehe As Integer Implements DockPanel.IPaneIndicator.Height, DockPanel.IPanelIndicator.Height
            Get
                Return Height
            End Get
        End Property

        Private ReadOnly Property ZeigerRahmen As Rectangle Implements DockPanel.IPanelIndicator.Bounds
            Get
                Return Bounds
            End Get
        End Property

        Private ReadOnly Property ZeigerInnen As Rectangle Implements DockPanel.IPaneIndicator.ClientRectangle
            Get
                Return ClientRectangle
            End Get
        End Property

        Private ReadOnly Property ZeigerLinks As Integer Implements DockPanel.IPaneIndicator.Left
            Get
                Return Left
            End Get
        End Property

        Private ReadOnly Property ZeigerOben As Integer Implements DockPanel.IPaneIndicator.Top
            Get
                Return Top
            End Get
        End Property

        Private ReadOnly Property ZeigerRechts As Integer Implements DockPanel.IPaneIndicator.Right
            Get
                Return Right
            End Get
        End Property

        Private ReadOnly Property ZeigerUnten As Integer Implements DockPanel.IPaneIndicator.Bottom
            Get
                Return Bottom
            End Get
        End Property
    End Class

End Class
