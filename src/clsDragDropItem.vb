''' <summary>
''' Die Daten einer Drag-and-Drop-Aktion zwischen der Liste "Verfügbare Items" und den Shops:
''' woher die Items kommen und welche es sind.
''' </summary>
Public Class clsDragDropItem
    Public Enum enuFromType
        Shop
        VerfuegbareItems
    End Enum

    Private myFromType As enuFromType
    Private myFromID As Integer
    Private myItems As New List(Of clsItem)

    ''' <summary>
    ''' fromID ist die ID des Quell-Shops (clsShop.ID); bei VerfuegbareItems 0.
    ''' </summary>
    Public Sub New(ByVal fromType As enuFromType, ByVal fromID As Integer)
        myFromType = fromType
        myFromID = fromID
    End Sub

    Public ReadOnly Property FromType As enuFromType
        Get
            Return myFromType
        End Get
    End Property

    Public ReadOnly Property FromID As Integer
        Get
            Return myFromID
        End Get
    End Property

    ''' <summary>
    ''' Die gezogenen Items; die Aufrufer fügen sie direkt hinzu.
    ''' </summary>
    Public ReadOnly Property Items As List(Of clsItem)
        Get
            Return myItems
        End Get
    End Property
End Class
