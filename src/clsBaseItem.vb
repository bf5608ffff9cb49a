''' <summary>
''' Ein Referenzitem aus der eingebetteten Item-Datenbank: Basisitems, und als Basisklasse Set-,
''' Unique- und Runenwort-Items. ID und Code sind ein Wert unter zwei Namen.
''' </summary>
Public Class clsBaseItem

    Private myCode As String
    Public Property Code() As String
        Get
            Return myCode
        End Get
        Set(ByVal value As String)
            myCode = value
        End Set
    End Property

    Public Property ID() As String
        Get
            Return myCode
        End Get
        Set(ByVal value As String)
            myCode = value
        End Set
    End Property

    Private myName As String = ""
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

    Private myCategory As String = ""
    Public Property Category() As String
        Get
            Return myCategory
        End Get
        Set(ByVal value As String)
            myCategory = value
        End Set
    End Property

    Private myItemSize As Integer
    Public Property ItemSize() As Integer
        Get
            Return myItemSize
        End Get
        Set(ByVal value As Integer)
            myItemSize = value
        End Set
    End Property

    Private myStats As New List(Of String)
    Public ReadOnly Property Stats() As List(Of String)
        Get
            Return myStats
        End Get
    End Property

    ''' <summary>
    ''' Die Stats eine je Zeile, oder als "(a)" & Trenner & "(b)".
    ''' </summary>
    Public Function GetStatsAsBasic(ByVal CrLf As Boolean, ByVal Trenner As String) As String
        Dim a As String = ""
        For Each Stat As String In myStats
            If CrLf Then
                a &= Stat & vbCrLf
            Else
                a &= "(" & Stat & ")" & Trenner
            End If
        Next
        Return a.Trim
    End Function

    ''' <summary>
    ''' Name und Stats, wie GetStatsAsBasic sie schreibt.
    ''' </summary>
    Public Function GetDesc(ByVal CrLf As Boolean) As String
        Return myName & If(CrLf, vbCrLf, " ") & GetStatsAsBasic(CrLf, " ")
    End Function
End Class
