''' <summary>
''' Shows an item's name, type and stat lines as a borderless popup, centring each line and
''' colouring it by its text. Paint reads the item set through Item, measures every line, draws
''' them, then sizes the form to fit and keeps it on the primary screen. Closing only hides the form
''' and removes its border, so Fixed reads false. Stay shows it with a tool-window border, so Fixed
''' reads true.
''' </summary>
Public Class FItemStats
    Private myItem As clsItem
    Private CloseBuzttonRect As New RectangleF

    Private Sub FItemStats_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close keeps this form instance alive so it can be shown again.
        e.Cancel = True
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Hide()
    End Sub

    Private Sub FItemStats_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim myBrush As Brush = Brushes.White
        Dim myFont As New Font("Arial", 10, System.Drawing.FontStyle.Bold)
        Dim myFrmSize As New Size(0, 0)
        Dim PosY As Short = 0

        With e.Graphics
            ' This pass only measures. The width becomes that of the widest line, with a wrap
            ' width of 1024, and each line adds 18 to the height.
            myFrmSize.Width = .MeasureString(myItem.Name, myFont, 1024).Width
            myFrmSize.Height = 18
            ' The type line is skipped whenever the name already contains the type, both here and
            ' when drawing, so the measured height matches what is drawn.
            If Not myItem.Name.Contains(myItem.Type) Then
                If myFrmSize.Width < .MeasureString(myItem.Type, myFont, 1024).Width Then myFrmSize.Width = .MeasureString(myItem.Type, myFont, 1024).Width
                myFrmSize.Height += 18
            End If
            For Each Stat As String In myItem.Stats
                If myFrmSize.Width < .MeasureString(Stat, myFont, 1024).Width Then myFrmSize.Width = .MeasureString(Stat, myFont, 1024).Width
                myFrmSize.Height += 18
            Next
            'Item-Name
            myBrush = New SolidBrush(myItem.DrawingColor)
            ' Each line is centred by subtracting its own width, e.g. form width 200 and text
            ' width 120 give x = 40.
            .DrawString(myItem.Name, myFont, myBrush, (myFrmSize.Width - .MeasureString(myItem.Name, myFont, 1024).Width) / 2, PosY)
            PosY += 18
            'Item-Typ
            If myItem.Stats.Count > 0 AndAlso myItem.Stats(0).StartsWith("'") AndAlso myItem.Stats(0).EndsWith("'") Then
                myBrush.Dispose()
                myBrush = New SolidBrush(clsItem.StringColorToDrawingColor("Grau"))
            ElseIf myItem.Type.StartsWith("Im Inventar") Or myItem.Type.StartsWith("Anbringung möglich") Then
                myBrush.Dispose()
                myBrush = New SolidBrush(clsItem.StringColorToDrawingColor("Weiss"))
            End If
            If Not myItem.Name.Contains(myItem.Type) Then
                .DrawString(myItem.Type, myFont, myBrush, (myFrmSize.Width - .MeasureString(myItem.Type, myFont, 1024).Width) / 2, PosY)
                PosY += 18
            End If
            'Item-Stats in Abhängigkeit von Kontext einfärben
            For Each Stat As String In myItem.Stats
                ' Disposes the previous brush each round, including the name or type brush on the
                ' first stat.
                myBrush.Dispose()
                ' The checks run in order, so a quoted stat stays gold even if it also starts with
                ' one of the white prefixes.
                If Stat.StartsWith("'") AndAlso Stat.EndsWith("'") Then 'item is an unique or named item
                    myBrush = New SolidBrush(clsItem.StringColorToDrawingColor("Gold"))
                ElseIf Stat.StartsWith("Verteidigung: ") Or Stat.StartsWith("Einhand") Or Stat.StartsWith("Zweihand") Or Stat.StartsWith("Benötigt") Or Stat.StartsWith("Im Inventar") Or Stat.StartsWith("Anbringung möglich") _
                    Or Stat.StartsWith("Chance zu blocken") Or Stat.Contains("-Klasse - ") Or Stat.Contains("klasse - ") Or Stat.StartsWith("Haltbarkeit") Then
                    myBrush = New SolidBrush(clsItem.StringColorToDrawingColor("Weiss"))
                ElseIf Stat = "(Nur Amazone)" Or Stat = "(Nur Assassine)" Or Stat = "(Nur Barbar)" Or Stat = "(Nur Druide)" Or Stat = "(Nur Paladin)" Or Stat = "(Nur Totenbeschwörer)" Or Stat = "(Nur Zauberin)" Then
                    myBrush = New SolidBrush(clsItem.StringColorToDrawingColor("Rot"))
                Else
                    myBrush = New SolidBrush(clsItem.StringColorToDrawingColor("Blau"))
                End If
                .DrawString(Stat, myFont, myBrush, (myFrmSize.Width - .MeasureString(Stat, myFont, 1024).Width) / 2, PosY)
                PosY += 18
            Next
            myBrush.Dispose()
        End With
        myFont.Dispose()

        ' The size follows the measured text, so the form grows or shrinks with each item.
        Me.ClientSize = myFrmSize
        ' The bottom is clamped to the screen, while a right overflow moves the form left by its
        ' width plus 30, e.g. left 1800 and width 200 give 1570.
        If Me.Top + Me.Height > Screen.PrimaryScreen.Bounds.Height Then Me.Top = Screen.PrimaryScreen.Bounds.Height - Me.Height
        If Me.Left + Me.Width > Screen.PrimaryScreen.Bounds.Width Then Me.Left = Me.Left - (Me.Width + 30)
    End Sub

    Public Property Item As clsItem
        Set(value As clsItem)
            Me.myItem = value
        End Set
        Get
            Return Me.myItem
        End Get
    End Property

    Public ReadOnly Property Fixed As Boolean
        Get
            ' Only the border style decides this, and any style other than None counts as fixed.
            If Me.FormBorderStyle = FormBorderStyle.None Then Return False Else Return True
        End Get
    End Property

    Public Sub Stay()
        MyBase.Show()
        Me.BringToFront()
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
    End Sub

End Class
