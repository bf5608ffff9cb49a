' Builds the display lines for a set or unique item by walking its template's stat lines and, for
' each line with a value range, finding the matching item line. GetVariableStats drives the work,
' GetStatName and MatchStat decide whether two lines name the same stat, and MatchRegex extracts
' an unbracketed a-b range. Unlike clsRWItem.GetVariableStats, the loop runs over template lines,
' so item lines without a variable template counterpart are dropped, and a missing counterpart
' produces a warning line instead.
Imports System.Text.RegularExpressions

Public Class clsSetAndUniqueItem
    Inherits clsBaseItem

    Private mySetname As String
    Private myBaseItemID As String

    Public Property BaseItemID As String
        Get
            Return myBaseItemID
        End Get
        Set(value As String)
            myBaseItemID = value
        End Set
    End Property

    ''' <summary>
    ''' Output order is a quoted first item line, then at most one entry per template line in
    ''' template order, then the "Ätherisch", "Gesockelt (1)" and "Skin:" lines. Template lines
    ''' without a range add nothing. When SetOrUniqueItem is Nothing, only the quoted first line can
    ''' be returned.
    ''' </summary>
    Public Shared Function GetVariableStats(ByVal Item As clsItem, ByVal SetOrUniqueItem As clsSetAndUniqueItem, ByVal NoVarStats As Boolean) As List(Of String)
        Dim myRückgabe As New List(Of String)
        Dim myGefundenerStat As String = Nothing
        Dim myGefundenerStatToCompare As String = Nothing
        Dim myFoundInBlock As Boolean
        Dim myDidMatchedStatShowUp As Boolean
        Dim myMatch As String
        ' Set when any template line mentions "Gesockelt", which stops the item's own "Gesockelt
        ' (1)" line from being added at the end.
        Dim myReturnLoS As Boolean = False

        If Item.Stats.Count <> 0 Then
            ' The Count check above guards this index. The pattern needs two apostrophes with
            ' anything between them, and a matching first line is kept before any template checks.
            If System.Text.RegularExpressions.Regex.IsMatch(Item.Stats(0), "'.*'") Then
                myRückgabe.Add(Item.Stats(0).Trim)
            End If
        End If

        If SetOrUniqueItem IsNot Nothing Then
            For Each mySetStat As String In SetOrUniqueItem.Stats
                myDidMatchedStatShowUp = False
                myFoundInBlock = False

                If mySetStat.Contains("Gesockelt") Then
                    myReturnLoS = True
                End If

                ' The template line must contain this whole bracketed list literally. The item's
                ' first line containing "fertigkeiten" is added unannotated in its place, and no
                ' range handling follows.
                If mySetStat.Contains("[+3 zu Amazonenfertigkeiten|+3 zu Zauberinfertigkeiten|+3 zu Totenbeschwörerfertigkeiten|+3 zu Paladinfertigkeiten|+3 zu Barbarenfertigkeiten|+3 zu Druidenfertigkeiten|+3 zu Assassinenfertigkeiten]") Then
                    For Each myStat As String In Item.Stats
                        If myStat.Contains("fertigkeiten") Then
                            myRückgabe.Add(myStat)
                            Exit For
                        End If
                    Next

                    Continue For
                End If

                If mySetStat.Contains("[") And mySetStat.Contains("]") And Not mySetStat.Contains("Repariert Haltbarkeit") Then
                    myFoundInBlock = True
                    ' Unlike clsRWItem, the brackets are kept. For "+[15-25] zu Stärke", IndexOf
                    ' gives 1 and LastIndexOf gives 7, so Substring(1, 7) yields "[15-25]".
                    myGefundenerStat = mySetStat.Substring(mySetStat.IndexOf("["), mySetStat.LastIndexOf("]") - mySetStat.IndexOf("[") + 1)
                ElseIf mySetStat.Contains("+3 zu Zauberinnenfertigkeit bis Level 24") Then
                    myFoundInBlock = True
                    ' An empty range: a matching line counts as present and adds nothing.
                    myGefundenerStat = "[]"
                ElseIf mySetStat.Contains("Charakterstufe") Or mySetStat.Contains("Trittschaden") Then

                Else
                    ' Otherwise the first run of one to four digits, a dash and one to four digits
                    ' becomes the range, bracketed to match the form above.
                    myMatch = MatchRegex(mySetStat, "[0-9]{1,4}-[0-9]{1,4}")
                    If myMatch <> Nothing Then
                        myFoundInBlock = True
                        myGefundenerStat = "[" & myMatch & "]"
                    End If
                End If

                If myFoundInBlock Then
                    For Each myStat As String In Item.Stats
                        ' For that item name only, the first item line that contains "nur
                        ' zauberin" (in any case), paired with a template line that also contains
                        ' it, is copied without a range.
                        If Item.Name = "Ormus' Gewänder" Then
                            If myStat.ToLower.Contains("nur zauberin") And mySetStat.ToLower.Contains("nur zauberin") Then
                                myRückgabe.Add(myStat)
                                myDidMatchedStatShowUp = True
                                Exit For
                            End If
                        End If

                        ' Block chance lines count as found but are never added to the output.
                        If myStat.ToLower.Contains("blockchance:") And mySetStat.ToLower.Contains("blockchance:") Then
                            myDidMatchedStatShowUp = True
                            Exit For
                        End If

                        If MatchStat(GetStatName(myStat), GetStatName(mySetStat)) Then
                            myDidMatchedStatShowUp = True
                            ' If the item line already contains the range text, nothing is added
                            ' and the scan goes on, so a later item line with the same name can
                            ' still be annotated.
                            myGefundenerStatToCompare = Replace(myGefundenerStat, "[", "")
                            myGefundenerStatToCompare = Replace(myGefundenerStatToCompare, "]", "")
                            If Not myStat.Contains(myGefundenerStatToCompare) Then
                                ' Example: template "+15-25 zu Stärke" and item "+20 zu Stärke"
                                ' both reduce to "zuStärke". Since "+20 zu Stärke" lacks "15-25",
                                ' the result is "+20 zu Stärke [15-25]", or "[MO=15-25]+20 zu
                                ' Stärke[/MO]" with NoVarStats.
                                If NoVarStats Then
                                    myRückgabe.Add("[MO=" & myGefundenerStatToCompare & "]" & myStat & "[/MO]")
                                Else
                                    myRückgabe.Add(myStat & " " & myGefundenerStat)
                                End If
                                Exit For
                            End If
                        End If
                    Next

                    ' A variable template line with no same-named item line yields a visible
                    ' warning entry, except for lines mentioning "Einhandschaden".
                    If Not myDidMatchedStatShowUp And Not mySetStat.Contains("Einhandschaden") Then
                        myRückgabe.Add("--- Variabler Stat nicht gefunden!!! (" & mySetStat & ") ---")
                        Continue For
                    End If

                End If
            Next

            ' Added after all template lines, so these entries trail the annotated stats.
            If Item.Stats.Contains("Ätherisch (Reparatur nicht möglich.)") Then
                myRückgabe.Add("Ätherisch")
            End If

            If Item.Stats.Contains("Gesockelt (1)") And myReturnLoS = False Then
                myRückgabe.Add("Gesockelt (1)")
            End If

            ' For types containing Ring, Amulett or Riesenzauber (a substring test on Item.Type),
            ' every item line containing "Skin:" is appended trimmed.
            If Item.Type.Contains("Ring") Or Item.Type.Contains("Amulett") Or Item.Type.Contains("Riesenzauber") Then
                For Each myStat As String In Item.Stats
                    If myStat.Contains("Skin:") Then
                        myRückgabe.Add(myStat.Trim)
                    End If
                Next
            End If
        End If
        Return myRückgabe
    End Function
    ''' <summary>
    ''' Same rule as in clsRWItem: True only for names that are equal after lowercasing.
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
    ''' Same stripping as clsRWItem.GetStatName; MatchStat compares what is left.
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
    ''' <summary>
    ''' Returns the value of the first match, or an empty string when there is none.
    ''' </summary>
    Private Shared Function MatchRegex(ByVal Text As String, ByVal Regex As String) As String
        Dim myMatch As Match
        Dim myRegex As New System.Text.RegularExpressions.Regex(Regex, RegexOptions.None)

        myMatch = myRegex.Match(Text)

        Return myMatch.Value
    End Function

    Public Property Setname As String
        Get
            Return mySetname
        End Get
        Set(ByVal value As String)
            mySetname = value
        End Set
    End Property

 
End Class
