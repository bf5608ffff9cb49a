''' <summary>
''' Holds one item's fields and stat lines. The parameterless constructor numbers a new item one
''' above the highest ID in the shared Items list, so an empty list gives 1. StatsAsString joins the
''' stats, dropping durability, requirement and damage lines for grey or white armour and weapon
''' categories. RainbowF condenses the stats into element, up/down percentages, trigger and skin.
''' GetCategory looks the type up among the base items; for yellow, blue or orange items, or one
''' named höllenfeuerfackel, it returns the heading of the first sub-group of that colour and
''' category whose every stat text appears within the item's stat lines.
''' </summary>
Public Class clsItem
    Public Shared Items As New List(Of clsItem)
    Public Sub New()
        Dim a As Integer = 0
        For Each Item As clsItem In Items
            If Item.ID > a Then
                a = Item.ID
            End If
        Next
        myID = a + 1
    End Sub
    Public Sub New(ID As Integer)
        myID = ID
    End Sub

    Public ReadOnly Property ID As UInt32
        Get
            Return myID
        End Get
    End Property
    Protected myID As Integer
    Private myCode As String
    Public Property Code() As String
        Get
            Return myCode
        End Get
        Set(ByVal value As String)
            myCode = value
        End Set
    End Property

    Private myName As String
    Public Property Name() As String
        Get
            Return myName
        End Get
        Set(ByVal value As String)
            myName = value
        End Set
    End Property

    Private myColor As String
    Public Property Color() As String
        Get
            Return myColor
        End Get
        Set(ByVal value As String)
            myColor = value
        End Set
    End Property
    Private myMuli As String
    Public Property Muli() As String
        Get
            Return myMuli
        End Get
        Set(ByVal value As String)
            myMuli = value
        End Set
    End Property
    Private myType As String
    Public Property Type() As String
        Get
            Return myType
        End Get
        Set(ByVal value As String)
            myType = value
        End Set
    End Property

    Private myComment As String
    Public Property Comment() As String
        Get
            Return myComment
        End Get
        Set(ByVal value As String)
            myComment = value
        End Set
    End Property

    Private myStatus As String
    Public Property Status() As String
        Get
            Return myStatus
        End Get
        Set(ByVal value As String)
            myStatus = value
        End Set
    End Property
    Private myTimestamp As DateTime
    Public Property Timestamp() As DateTime
        Get
            Return myTimestamp
        End Get
        Set(ByVal value As DateTime)
            myTimestamp = value
        End Set
    End Property

    Private myStats As New List(Of String)
    Public ReadOnly Property Stats() As List(Of String)
        Get
            Return myStats
        End Get
    End Property
    Public ReadOnly Property DrawingColor() As System.Drawing.Color
        Get
            Return StringColorToDrawingColor(myColor)
        End Get
    End Property

    Public ReadOnly Property StatsAsString(Optional CrLf As Boolean = False, Optional Category As String = " ") As String
        Get
            Dim a As String = ""
            For Each Stat As String In myStats
                If Not (
                     (Category.StartsWith("Rüstung") Or Category.Contains("Schild") Or Category.Contains("Helm") Or Category.StartsWith("Reif")) And (myColor = "Grau" Or myColor = "Weiss") _
                     And (Stat.StartsWith("Haltbarkeit:") Or Stat.StartsWith("Benötigt") Or Stat.StartsWith("(Nur"))
                     ) Then
                    If Not ((
                         (Category.StartsWith("Zepter") Or Category.StartsWith("Schlagstab") Or Category.StartsWith("Katar") _
                         Or Category.StartsWith("Einhand") Or Category.Contains("waffe") Or Category.StartsWith("Bogen") Or Category.StartsWith("Zweihand")) _
                         And (myColor = "Grau" Or myColor = "Weiss") _
                         And (Stat.StartsWith("Haltbarkeit:") Or Stat.StartsWith("Benötigt") Or Stat.Contains("-Klasse -") Or Stat.Contains("klasse -") _
                         Or Stat.Contains("Schaden:") Or Stat.StartsWith("(Nur") Or Stat = "+50% Schaden gegen Untote")
                         )
                        ) Then
                        If CrLf Then
                            a &= Stat & vbCrLf
                        Else
                            a &= "(" & Stat & ") "
                        End If
                    End If
                End If
            Next
            Return a.Trim
        End Get
    End Property
    Public ReadOnly Property RainbowF(Optional ByVal CrLf As Boolean = False) As String
        Get
            Dim a As String = ""
            Dim Element As String = ""
            Dim Up As String = ""
            Dim Down As String = ""
            Dim Death As String = ""
            Dim Skin As String = ""

            For Each Stat As String In myStats
                If CrLf Then
                    a &= Stat & vbCrLf
                Else
                    If Stat.Contains("Kälteschaden") Then
                        Element = "Cold"
                    ElseIf Stat.Contains("Blitzschaden") Then
                        Element = "Light"
                    ElseIf Stat.Contains("Feuerschaden") Then
                        Element = "Fire"
                    ElseIf Stat.Contains("Giftschaden") Then
                        Element = "Poison"
                    ElseIf Stat.Contains("+3%") Then
                        Up = "+3"
                    ElseIf Stat.Contains("+4%") Then
                        Up = "+4"
                    ElseIf Stat.Contains("+5%") Then
                        Up = "+5"
                    ElseIf Stat.Contains("-3%") Then
                        Down = "-3"
                    ElseIf Stat.Contains("-4%") Then
                        Down = "-4"
                    ElseIf Stat.Contains("-5%") Then
                        Down = "-5"
                    ElseIf Stat.Contains("Tod") Then
                        Death = "DIE"
                    ElseIf Stat.Contains("Aufsteigen") Then
                        Death = "LEVEL"
                    ElseIf Stat.Contains("Skin:") Then
                        Skin = " - " & Stat
                    End If
                    a = Element & " " & Up & "/" & Down & " " & Death & Skin
                End If
            Next
            Return a.Trim
        End Get
    End Property

    Public Shared Function StringColorToDrawingColor(Color As String) As System.Drawing.Color
        Select Case Color
            Case "Weiss"
                Return System.Drawing.Color.White
            Case "Grau"
                Return System.Drawing.Color.Gray
            Case "Blau"
                Return System.Drawing.Color.FromArgb(110, 135, 255)
            Case "Gelb"
                Return System.Drawing.Color.FromArgb(255, 255, 60)
            Case "Grün"
                Return System.Drawing.Color.FromArgb(60, 255, 60)
            Case "Gold"
                Return System.Drawing.Color.FromArgb(160, 110, 60)
            Case "RW"
                Return System.Drawing.Color.FromArgb(160, 110, 60)
            Case "Orange"
                Return System.Drawing.Color.FromArgb(255, 140, 40)
            Case "Rot"
                Return System.Drawing.Color.Red
        End Select
    End Function

    Public Function GetCategory(BaseItems As List(Of clsBaseItem)) As String
        Dim a As Boolean = False
        Dim b As Boolean = False
        Dim Category As String = "-unbekannt-"
        For Each BaseItem As clsBaseItem In BaseItems
            If Type.ToLower.Trim = BaseItem.Name.ToLower.Trim Then
                Category = BaseItem.Category.Trim
            End If
        Next
        If Color.ToLower.Trim = "gelb" Or Color.ToLower.Trim = "blau" Or Color.ToLower.Trim = "orange" Or Name.ToLower.Trim = "höllenfeuerfackel" Then
            For Each RMSG As clsRareMagicSubGroups In FMain.RMSGs
                If RMSG.Farbe.Trim = Color.Trim And RMSG.Typ.Trim = Category Then
                    For Each stat In RMSG.Stats
                        For Each checkstat In Stats
                            If checkstat.Trim.Contains(stat.Trim) Then
                                a = True
                                Exit For
                            End If
                        Next
                        If a Then
                            b = True
                            a = False
                        Else
                            b = False
                            Exit For
                        End If
                    Next
                    If b Then
                        Return RMSG.Ueberschrift.Trim
                    End If
                End If
            Next
        End If
        Return Category
    End Function
    Public Overrides Function ToString() As String
        If myName = Nothing Then
            If myID = 0 Then
                Return "New Item"
            Else
                Return "Item (ID=" & myID & ")"
            End If
        Else
            Return myName
        End If
    End Function
End Class
