' Compares an item's stat lines with a template item's stat lines and tags each item line with the
' value range its template line allows. GetVariableStats pairs the lines, GetStatName strips
' numbers and symbols so that MatchStat can compare what remains, and MatchRegex pulls an
' unbracketed "a-b" range out of a template line. All the helpers are shared and keep no state, so
' they can be called in any order.
Imports System.Text.RegularExpressions

Public Class clsRWItem
    Inherits clsBaseItem

    Private myBaseItemID As Integer
  
    Public Property BaseItemID As Integer
        Get
            Return myBaseItemID
        End Get
        Set(value As Integer)
            myBaseItemID = value
        End Set
    End Property


    ''' <summary>
    ''' Returns an empty list when RWItem is Nothing, and each item line gives at most one output
    ''' line. A line equal to a template line (after trimming) gives nothing. A line whose name
    ''' matches a variable template line gets that line's range. A line that no template line claims
    ''' is wrapped in [I]...[/I]. Example: item "+20 zu Stärke" against template "+15-25 zu Stärke"
    ''' gives "+20 zu Stärke [15-25]", or "[MO=15-25]+20 zu Stärke[/MO]" when NoVarStats is True.
    ''' </summary>
    Public Shared Function GetVariableStats(ByVal Item As clsItem, ByVal RWItem As clsRWItem, ByVal NoVarStats As Boolean) As List(Of String)
        Dim myRückgabe As New List(Of String)
        Dim myGefundenerStat As String = Nothing
        ' Set to True only just before an Exit For, so after the inner loop it tells whether some
        ' template line claimed the current item line.
        Dim myFound As Boolean
        Dim myIstVariabel As Boolean

        If RWItem IsNot Nothing Then
            For Each myStat As String In Item.Stats
                ' These lines are left out of the result entirely, neither tagged nor wrapped.
                If myStat.Contains("Auf Charakter-Level basierend") Or myStat.Contains("Ladungen") Then
                    Continue For
                End If
                For Each myVariableStat As String In RWItem.Stats
                    myFound = False
                    myIstVariabel = False

                    If myStat.Trim = myVariableStat.Trim Then
                        myFound = True
                        Exit For
                    End If

                    ' The range runs from the first "[" to the last "]", without the brackets (they
                    ' are added below, as for the unbracketed ranges). Lines mentioning "Repariert
                    ' Haltbarkeit" never count as variable.
                    If myVariableStat.Contains("[") And myVariableStat.Contains("]") And Not myVariableStat.Contains("Repariert Haltbarkeit") Then
                        myIstVariabel = True

                        myGefundenerStat = myVariableStat.Substring(myVariableStat.IndexOf("[") + 1, myVariableStat.LastIndexOf("]") - myVariableStat.IndexOf("[") - 1)
                    ElseIf myVariableStat.Contains("pro Level") Or myVariableStat.Contains("Tritt Schaden") Then

                    Else
                        ' Reached only for lines without a bracket pair, or lines mentioning
                        ' "Repariert Haltbarkeit", that also lack "pro Level" and "Tritt Schaden".
                        ' Lines with either of those two phrases stay non-variable even when they
                        ' hold a digit range.
                        Dim tempMatch As String
                        ' MatchRegex returns an empty string when nothing matches, and VB compares
                        ' that as equal to Nothing, so a line without an a-b range stays
                        ' non-variable.
                        tempMatch = MatchRegex(myVariableStat, "[0-9]{1,4}-[0-9]{1,4}")
                        If tempMatch <> Nothing Then
                            myIstVariabel = True

                            myGefundenerStat = tempMatch
                        End If
                    End If

                    ' The name check runs only for variable lines, so a non-variable template line
                    ' can claim an item line only through the exact comparison above.
                    If Not myIstVariabel OrElse Not MatchStat(GetStatName(myStat), GetStatName(myVariableStat)) Then
                        Continue For
                    End If

                    myFound = True

                    If NoVarStats Then
                        myRückgabe.Add("[MO=" & myGefundenerStat & "]" & myStat & "[/MO]")
                    Else
                        myGefundenerStat = "[" & myGefundenerStat & "]"

                        myRückgabe.Add(myStat & " " & myGefundenerStat)
                    End If

                    Exit For
                Next

                If Not myFound Then
                    myRückgabe.Add("[I]" & myStat & "[/I]")
                End If
            Next
        End If

        Return myRückgabe
    End Function
    ''' <summary>
    ''' Returns True only when both names are equal after lowercasing.
    ''' </summary>
    Private Shared Function MatchStat(ByVal Stat1 As String, ByVal Stat2 As String) As Boolean
        Stat1 = Stat1.ToLower
        Stat2 = Stat2.ToLower

        If ((Stat1 = "nuramazone" Or Stat1 = "nurassassine" Or Stat1 = "nurbarbar" Or Stat1 = "nurdruide" Or Stat1 = "nurpaladin" Or Stat1 = "nurtotenbeschwörer" Or Stat1 = "nurzauberin") _
            Or _
            (Stat2 = "nuramazone" Or Stat2 = "nurassassine" Or Stat2 = "nurbarbar" Or Stat2 = "nurdruide" Or Stat2 = "nurpaladin" Or Stat2 = "nurtotenbeschwörer" Or Stat2 = "nurzauberin")) _
            And Stat1 <> Stat2 Then
            Return False
        ElseIf Stat1 = Stat2 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Removes digits, + - % / , . ' ( ) [ ] and spaces, then "bis" and "Erhöhtum". Spaces go
    ''' first, which lets "Erhöht um" collapse into "Erhöhtum" before it is removed. The
    ''' replacements are case-sensitive, and MatchStat lowercases the result afterwards. Example:
    ''' "+15-25 zu Stärke" becomes "zuStärke".
    ''' </summary>
    Private Shared Function GetStatName(ByVal Stat As String) As String
        Stat = Stat.Replace("0", "")
        Stat = Stat.Replace("1", "")
        Stat = Stat.Replace("2", "")
        Stat = Stat.Replace("3", "")
        Stat = Stat.Replace("4", "")
        Stat = Stat.Replace("5", "")
        Stat = Stat.Replace("6", "")
        Stat = Stat.Replace("7", "")
        Stat = Stat.Replace("8", "")
        Stat = Stat.Replace("9", "")
        Stat = Stat.Replace("+", "")
        Stat = Stat.Replace("-", "")
        Stat = Stat.Replace("%", "")
        Stat = Stat.Replace("/", "")
        Stat = Stat.Replace(",", "")
        Stat = Stat.Replace(".", "")
        Stat = Stat.Replace("'", "")
        Stat = Stat.Replace("(", "")
        Stat = Stat.Replace(")", "")
        Stat = Stat.Replace("[", "")
        Stat = Stat.Replace("]", "")
        Stat = Stat.Replace(" ", "")
        Stat = Stat.Replace("bis", "")
        Stat = Stat.Replace("Erhöhtum", "")

        Return Stat
    End Function
    Private Shared Function MatchRegex(ByVal Text As String, ByVal Regex As String) As String
        Dim myMatch As Match
        Dim myRegex As New System.Text.RegularExpressions.Regex(Regex, RegexOptions.None)

        myMatch = myRegex.Match(Text)

        Return myMatch.Value
    End Function

End Class
