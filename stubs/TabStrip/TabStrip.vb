' Schlichter Ersatz für die Steuerelement-Bibliothek "Messir.Windows.Forms.TabStrip" (nicht auf NuGet
' zu haben), nicht die Bibliothek selbst: eine ToolStrip, deren Schaltflächen als Reiter dienen. Nur
' die Member, die der Designer von FShop_Shop_Edit setzt und der Code dort liest.
Namespace Global.Messir.Windows.Forms

    ''' <summary>ToolStrip, deren <see cref="TabStripButton"/>s wie Reiter genau einen gewählten Eintrag haben.</summary>
    Public Class TabStrip
        Inherits ToolStrip

        Private mySelectedTab As TabStripButton

        Public Sub New()
            MyBase.New()
            Renderer = New TabStripRenderer()
        End Sub

        ''' <summary>Der gewählte Reiter; Setzen wählt ihn und hebt die Wahl der übrigen auf.</summary>
        Public Property SelectedTab As TabStripButton
            Get
                Return mySelectedTab
            End Get
            Set(value As TabStripButton)
                If mySelectedTab Is value Then Exit Property
                mySelectedTab = value
                For Each myItem As ToolStripItem In Items
                    Dim myButton = TryCast(myItem, TabStripButton)
                    If myButton IsNot Nothing Then myButton.IsSelected = (myButton Is value)
                Next
            End Set
        End Property

        ''' <summary>Nur gespeichert (im Original: Beschriftung der Reiter gedreht).</summary>
        Public Property FlipButtons As Boolean

        ''' <summary>Nur gespeichert; gezeichnet wird immer mit dem eigenen Renderer.</summary>
        Public Property RenderStyle As ToolStripRenderMode = ToolStripRenderMode.Custom

        ''' <summary>Nur gespeichert.</summary>
        Public Property UseVisualStyles As Boolean

        ''' <summary>Zeichnet die Beschriftung mit den Farben und der Schrift der Reiter.</summary>
        Private Class TabStripRenderer
            Inherits ToolStripProfessionalRenderer

            Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
                Dim myButton = TryCast(e.Item, TabStripButton)
                If myButton IsNot Nothing Then
                    If myButton.IsSelected Then
                        e.TextColor = myButton.SelectedTextColor
                        If myButton.SelectedFont IsNot Nothing Then e.TextFont = myButton.SelectedFont
                    ElseIf myButton.Selected Then
                        e.TextColor = myButton.HotTextColor
                    End If
                End If
                MyBase.OnRenderItemText(e)
            End Sub
        End Class
    End Class

    ''' <summary>Ein Reiter der <see cref="TabStrip"/>; der gewählte wird als angehakt gezeichnet.</summary>
    Public Class TabStripButton
        Inherits ToolStripButton

        Private myIsSelected As Boolean

        ''' <summary>Ob dieser Reiter gewählt ist; True macht ihn zum SelectedTab seiner TabStrip.</summary>
        Public Property IsSelected As Boolean
            Get
                Return myIsSelected
            End Get
            Set(value As Boolean)
                myIsSelected = value
                Checked = value
                Dim myStrip = TryCast(Owner, TabStrip)
                If value AndAlso myStrip IsNot Nothing Then myStrip.SelectedTab = Me
            End Set
        End Property

        ''' <summary>Textfarbe, solange die Maus über dem Reiter steht.</summary>
        Public Property HotTextColor As Color = SystemColors.ControlText

        ''' <summary>Textfarbe des gewählten Reiters.</summary>
        Public Property SelectedTextColor As Color = SystemColors.ControlText

        ''' <summary>Schrift des gewählten Reiters.</summary>
        Public Property SelectedFont As Font

        ''' <summary>Wählt den Reiter, bevor die Click-Handler laufen.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            IsSelected = True
            MyBase.OnClick(e)
        End Sub
    End Class

End Namespace
