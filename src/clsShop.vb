''' <summary>
''' Holds a shop's settings and items: its texts, colour scheme, layout options and item list, plus
''' one list of shops shared by the program. The parameterless constructor numbers a new shop one
''' above the highest ID in Shops, so Shops must already hold the existing shops. The new shop does
''' not add itself, so two New() calls with no Add between them get the same ID. Colors, Layout and
''' Items are created with the shop and exposed read-only, so callers change their contents rather
''' than replace them; the nested classes are plain holders with no checks.
''' </summary>
Public Class clsShop
    ''' <summary>
    ''' Shared by all instances and never filled by this class; only the parameterless constructor
    ''' reads it.
    ''' </summary>
    Public Shared Shops As New List(Of clsShop)

    Private myID As Integer
    Private myName As String
    Private myBezeichnung As String
    Private myEinleitung As String
    Private myAnhang As String
    Private myColors As New clsShop_Farben
    Private myLayout As New clsShop_Layout
    Private myItems As New List(Of clsItem)
    ''' <summary>
    ''' Holds the default Date value until Timestamp is set; nothing here sets it on creation.
    ''' </summary>
    Private myTimestamp As Date
    Private myInhaltE1 As String
    Private myInhaltE2 As String
    Private myKategorie As String

    ''' <summary>
    ''' Example: with shops of IDs 2, 5 and 3 in Shops, the new ID is 6; with Shops empty, it is 1.
    ''' A removed shop's ID comes back only if it was the highest one.
    ''' </summary>
    Public Sub New()
        Dim myHighestID As Integer = 0
        Dim myShop As clsShop

        For Each myShop In Shops
            If myShop.ID > myHighestID Then
                myHighestID = myShop.ID
            End If
        Next

        myID = myHighestID + 1
    End Sub
    ''' <summary>
    ''' Uses the ID as given without looking at Shops, so keeping IDs unique is up to the caller.
    ''' </summary>
    Public Sub New(ByVal ID As Integer)
        myID = ID
    End Sub

    ''' <summary>
    ''' Read-only: set only by a constructor and fixed for the life of the shop.
    ''' </summary>
    Public ReadOnly Property ID As Integer
        Get
            Return myID
        End Get
    End Property
    ''' <summary>
    ''' These string properties are Nothing until set; none of them trims or checks its value.
    ''' </summary>
    Public Property Name As String
        Get
            Return myName
        End Get
        Set(value As String)
            myName = value
        End Set
    End Property

    Public Property Bezeichnung As String
        Get
            Return myBezeichnung
        End Get
        Set(value As String)
            myBezeichnung = value
        End Set
    End Property
    Public Property InhaltE1 As String
        Get
            Return myInhaltE1
        End Get
        Set(value As String)
            myInhaltE1 = value
        End Set
    End Property
    Public Property InhaltE2 As String
        Get
            Return myInhaltE2
        End Get
        Set(value As String)
            myInhaltE2 = value
        End Set
    End Property

    Public Property Kategorie As String
        Get
            Return myKategorie
        End Get
        Set(value As String)
            myKategorie = value
        End Set
    End Property
    Public Property Einleitung As String
        Get
            Return myEinleitung
        End Get
        Set(value As String)
            myEinleitung = value
        End Set
    End Property
    Public Property Anhang As String
        Get
            Return myAnhang
        End Get
        Set(value As String)
            myAnhang = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the shop's single colour holder. Its nested groups are read-only too, so only their
    ''' Color values are ever changed.
    ''' </summary>
    Public ReadOnly Property Colors As clsShop_Farben
        Get
            Return myColors
        End Get
    End Property
    ''' <summary>
    ''' Same pattern as Colors: one layout object per shop, changed through its properties.
    ''' </summary>
    Public ReadOnly Property Layout As clsShop_Layout
        Get
            Return myLayout
        End Get
    End Property
    ''' <summary>
    ''' Hands out the shop's own list, so adding to or removing from the returned list changes the
    ''' shop.
    ''' </summary>
    Public ReadOnly Property Items As List(Of clsItem)
        Get
            Return myItems
        End Get
    End Property
    ''' <summary>
    ''' Any Date value is accepted; no check is made against the current time.
    ''' </summary>
    Public Property Timestamp As Date
        Get
            Return myTimestamp
        End Get
        Set(value As Date)
            myTimestamp = value
        End Set
    End Property

    ''' <summary>
    ''' Holds seven per-category colour groups of one shape, plus one group of general colours;
    ''' every group object is created along with this holder.
    ''' </summary>
    Public Class clsShop_Farben
        Private myUniques As New clsShop_Farben_ItemFarben
        Private mySets As New clsShop_Farben_ItemFarben
        Private myRares As New clsShop_Farben_ItemFarben
        Private myMagics As New clsShop_Farben_ItemFarben
        Private myGraue As New clsShop_Farben_ItemFarben
        Private myWeisse As New clsShop_Farben_ItemFarben
        Private myCrafted As New clsShop_Farben_ItemFarben
        ''' <summary>
        ''' The general colours have a different shape from the category groups: Standard,
        ''' Seperatoren and Comment instead of Name, Type, Stats and Muli.
        ''' </summary>
        Private myAllgemein As New clsShop_Farben_AllgemeineFarben

        ''' <summary>
        ''' Each getter returns the same instance every time, so changes made through it persist in
        ''' this holder.
        ''' </summary>
        Public ReadOnly Property Uniques As clsShop_Farben_ItemFarben
            Get
                Return myUniques
            End Get
        End Property
        Public ReadOnly Property Sets As clsShop_Farben_ItemFarben
            Get
                Return mySets
            End Get
        End Property
        Public ReadOnly Property Rares As clsShop_Farben_ItemFarben
            Get
                Return myRares
            End Get
        End Property
        Public ReadOnly Property Magics As clsShop_Farben_ItemFarben
            Get
                Return myMagics
            End Get

        End Property
        Public ReadOnly Property Graue As clsShop_Farben_ItemFarben
            Get
                Return myGraue
            End Get
        End Property
        Public ReadOnly Property Weisse As clsShop_Farben_ItemFarben
            Get
                Return myWeisse
            End Get
        End Property
        Public ReadOnly Property Crafted As clsShop_Farben_ItemFarben
            Get
                Return myCrafted
            End Get
        End Property
        Public ReadOnly Property Allgemein As clsShop_Farben_AllgemeineFarben
            Get
                Return myAllgemein
            End Get
        End Property


        ''' <summary>
        ''' Each of the four colours starts as Color.Empty, the structure's default, until set.
        ''' </summary>
        Public Class clsShop_Farben_ItemFarben
            Private myName As System.Drawing.Color
            Private myType As System.Drawing.Color
            Private myStats As System.Drawing.Color
            Private myMuli As System.Drawing.Color

            Public Property Name As System.Drawing.Color
                Get
                    Return myName
                End Get
                Set(value As System.Drawing.Color)
                    myName = value
                End Set
            End Property
            Public Property Type As System.Drawing.Color
                Get
                    Return myType
                End Get
                Set(value As System.Drawing.Color)
                    myType = value
                End Set
            End Property
            Public Property Stats As System.Drawing.Color
                Get
                    Return myStats
                End Get
                Set(value As System.Drawing.Color)
                    myStats = value
                End Set
            End Property
            Public Property Muli As System.Drawing.Color
                Get
                    Return myMuli
                End Get
                Set(value As System.Drawing.Color)
                    myMuli = value
                End Set
            End Property
        End Class
        ''' <summary>
        ''' Like the category groups, these colours start as Color.Empty until assigned.
        ''' </summary>
        Public Class clsShop_Farben_AllgemeineFarben
            Private myStandard As System.Drawing.Color
            Private mySeperatoren As System.Drawing.Color
            Private myComment As System.Drawing.Color

            Public Property Standard As System.Drawing.Color
                Get
                    Return myStandard
                End Get
                Set(value As System.Drawing.Color)
                    myStandard = value
                End Set
            End Property
            Public Property Seperatoren As System.Drawing.Color
                Get
                    Return mySeperatoren
                End Get
                Set(value As System.Drawing.Color)
                    mySeperatoren = value
                End Set
            End Property
            Public Property Comment As System.Drawing.Color
                Get
                    Return myComment
                End Get
                Set(value As System.Drawing.Color)
                    myComment = value
                End Set
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Holds eight per-category layout objects and a set of Boolean switches, each created or
    ''' defaulting to False along with the holder.
    ''' </summary>
    Public Class clsShop_Layout
        Private myLayoutUniques As New clsShop_Layout_ColorSpezific
        Private myLayoutRWs As New clsShop_Layout_ColorSpezific
        Private myLayoutSets As New clsShop_Layout_ColorSpezific
        Private myLayoutRares As New clsShop_Layout_ColorSpezific
        Private myLayoutMagics As New clsShop_Layout_ColorSpezific
        Private myLayoutGraue As New clsShop_Layout_ColorSpezific
        Private myLayoutWeisse As New clsShop_Layout_ColorSpezific
        Private myLayoutCrafted As New clsShop_Layout_ColorSpezific
        ''' <summary>
        ''' Each switch is only stored here; no method in this class reads any of them.
        ''' </summary>
        Private mySortItemsColor As Boolean
        Private mySortItemsType As Boolean
        Private myLong2Short As Boolean
        Private myNoVarStats As Boolean
        Private myLLPvP As Boolean
        Private mySetnames As Boolean
        Private mySetNoGroupType As Boolean
        Private myLinkUniqueItems As Boolean
        Private myLinkSetItems As Boolean

        Public ReadOnly Property LayoutUniques As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutUniques
            End Get
        End Property
        ''' <summary>
        ''' Has no counterpart among the colour groups of clsShop_Farben, which has only seven
        ''' categories.
        ''' </summary>
        Public ReadOnly Property LayoutRWs As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutRWs
            End Get
        End Property
        Public ReadOnly Property LayoutSets As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutSets
            End Get
        End Property
        Public ReadOnly Property LayoutRares As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutRares
            End Get
        End Property
        Public ReadOnly Property LayoutMagics As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutMagics
            End Get
        End Property
        Public ReadOnly Property LayoutGraue As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutGraue
            End Get
        End Property
        Public ReadOnly Property LayoutWeisse As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutWeisse
            End Get
        End Property
        Public ReadOnly Property LayoutCrafted As clsShop_Layout_ColorSpezific
            Get
                Return myLayoutCrafted
            End Get
        End Property
        ''' <summary>
        ''' SortItemsColor and SortItemsType are separate flags; nothing here stops both from being
        ''' True at once.
        ''' </summary>
        Public Property SortItemsColor As Boolean
            Get
                Return mySortItemsColor
            End Get
            Set(value As Boolean)
                mySortItemsColor = value
            End Set
        End Property
        Public Property SortItemsType As Boolean
            Get
                Return mySortItemsType
            End Get
            Set(value As Boolean)
                mySortItemsType = value
            End Set
        End Property
        Public Property Long2Short As Boolean
            Get
                Return myLong2Short
            End Get
            Set(value As Boolean)
                myLong2Short = value
            End Set
        End Property

        Public Property NoVarStats As Boolean
            Get
                Return myNoVarStats
            End Get
            Set(value As Boolean)
                myNoVarStats = value
            End Set
        End Property
        Public Property LLPvP As Boolean
            Get
                Return myLLPvP
            End Get
            Set(value As Boolean)
                myLLPvP = value
            End Set
        End Property
        Public Property Setnames As Boolean
            Get
                Return mySetnames
            End Get
            Set(value As Boolean)
                mySetnames = value
            End Set
        End Property
        Public Property SetNoGroupType As Boolean
            Get
                Return mySetNoGroupType
            End Get
            Set(value As Boolean)
                mySetNoGroupType = value
            End Set
        End Property

        Public Property LinkUniqueItems As Boolean
            Get
                Return myLinkUniqueItems
            End Get
            Set(value As Boolean)
                myLinkUniqueItems = value
            End Set
        End Property
        Public Property LinkSetItems As Boolean
            Get
                Return myLinkSetItems
            End Get
            Set(value As Boolean)
                myLinkSetItems = value
            End Set
        End Property

        ''' <summary>
        ''' A per-category entry holding a Layout string, Nothing until set, and a stats alignment.
        ''' </summary>
        Public Class clsShop_Layout_ColorSpezific
            Private myLayout As String
            ''' <summary>
            ''' An enum field defaults to 0, so a new entry's StatsAlignment is nebeneinander until
            ''' set.
            ''' </summary>
            Private myStatsAlignment As enuShop_Layout_ColorSpezific_StatsAlignment

            ''' <summary>
            ''' Backed by Integer: nebeneinander is 0 and uebereinander is 1.
            ''' </summary>
            Public Enum enuShop_Layout_ColorSpezific_StatsAlignment As Integer
                nebeneinander
                uebereinander
            End Enum

            Public Property Layout As String
                Get
                    Return myLayout
                End Get
                Set(value As String)
                    myLayout = value
                End Set
            End Property

            Public Property StatsAlignment As enuShop_Layout_ColorSpezific_StatsAlignment
                Get
                    Return myStatsAlignment
                End Get
                Set(value As enuShop_Layout_ColorSpezific_StatsAlignment)
                    myStatsAlignment = value
                End Set
            End Property
        End Class
    End Class

End Class
