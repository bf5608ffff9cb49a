''' <summary>
''' One heading with the colour, type and stat texts that clsItem.GetCategory matches against.
''' </summary>
Public Class clsRareMagicSubGroups
    Public Ueberschrift As String
    Public Farbe As String
    Public Typ As String
    Public Stats As New List(Of String)
End Class
