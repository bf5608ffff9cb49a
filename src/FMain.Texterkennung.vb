' Matches OCR text from item screenshots against stat templates and prepares the screenshots for
' recognition. StatAnalyse expands a template's bracketed placeholders (alternatives split by "|",
' numeric ranges "a-b", or two ranges joined by " bis ") into concrete candidates and scores each
' one against the OCR row with Levenshtein. Ties are tracked in the shared Vergleichsliste.
' GetSchriftBWfast turns a screenshot into black text on white by sorting gamma-corrected pixels
' into colour classes, and sets Itemfarbe from the colour counts of the top rows. ReadByTesseract
' reads the text of such a bitmap, and the menu handlers run these steps on fixed files, snips or
' item lists for testing.
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Tesseract

Partial Public Class FMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' row is the OCR line, Stat the template and LevZahlMin the best distance found so far. Text
    ''' holds the best candidate, or an empty string when nothing beat the minimum. ZahlMin holds
    ''' the minimum after this template's candidates. Zahl is the distance of the last candidate
    ''' scored, which in the loops is not necessarily the best.
    ''' </summary>
    Private Function StatAnalyse(row As String, Stat As String, LevZahlMin As Short) As sLev
        Dim result As New sLev
        Dim Lev As Short = 0
        Dim LevText As String = ""

        Dim m As MatchCollection
        Dim value As String()
        Dim value2 As String()
        Dim gefunden As Boolean = False

        ' Templates containing a colon are never scored. They return an empty Text and leave the
        ' other fields at their defaults.
        If Stat.Contains(":") Then
            result.Text = ""
            Return result
        End If

        ' A template with no brackets gives exactly one candidate, its trimmed text.
        If Not Stat.Trim.Contains("[") Then
            Lev = Levenshtein(row, Stat.Trim)
            ' A strictly lower distance becomes the new best, and Vergleichsliste restarts with
            ' the trimmed row followed by that candidate. A distance above the minimum falls
            ' through to the empty result at the end.
            If Lev < LevZahlMin Then
                LevZahlMin = Lev
                LevText = Stat.Trim
                Vergleichsliste.Clear()
                Vergleichsliste.Add(row.Trim)
                Vergleichsliste.Add(Stat.Trim)
                result.Zahl = Lev
                result.Text = LevText
                result.ZahlMin = LevZahlMin
                Return result
            ElseIf Lev = LevZahlMin Then
                For Each eintrag In Vergleichsliste
                    If eintrag = Stat.Trim Then
                        gefunden = True
                    End If
                Next
                If gefunden = False Then Vergleichsliste.Add(Stat.Trim)
                gefunden = False
                result.Zahl = Lev
                result.Text = LevText
                result.ZahlMin = LevZahlMin
                Return result
            End If
        Else
            ' Rows mentioning "Basierend" or "Charakterstufe" match only templates that contain
            ' "Charakterstufe". Those templates are returned with distance 0 and no comparison is
            ' made.
            If row.Contains("Basierend") Or row.Contains("Charakterstufe") Then
                If Stat.Contains("Charakterstufe") Then
                    LevText = Stat.Trim
                    Lev = 0
                    result.Zahl = Lev
                    result.Text = LevText
                    result.ZahlMin = LevZahlMin
                    Return result
                Else
                    result.Text = ""
                    Return result
                End If

            ElseIf Stat.Contains("|") And MatchRegexs(Stat, "[0-9]{1,4}-[0-9]{1,4}").Count = 0 Then
                'Basisitem ausgeben
                value = Stat.Split("[")
                ' The alternatives are taken from the first bracket pair, so "Schaden
                ' [Axt|Schwert]" yields "Axt" and "Schwert".
                value2 = value(1).Split("]")
                value = value2(0).Split("|")
                For Each basiswert In value
                    ' The greedy pattern replaces everything from the first "[" to the last "]"
                    ' with the alternative, giving "Schaden Axt".
                    Lev = Levenshtein(row, ReplaceRegex(Stat.Trim, "\[.+\]", basiswert))
                    If Lev < LevZahlMin Then
                        LevZahlMin = Lev
                        LevText = ReplaceRegex(Stat.Trim, "\[.+\]", basiswert)
                        Vergleichsliste.Clear()
                        Vergleichsliste.Add(row.Trim)
                        Vergleichsliste.Add(LevText)
                        ' An exact match ends the search at once. Otherwise every alternative is
                        ' scored before returning.
                        If Lev = 0 Then
                            result.Zahl = Lev
                            result.Text = LevText
                            result.ZahlMin = LevZahlMin
                            Return result
                        End If
                    ElseIf Lev = LevZahlMin Then
                        For Each eintrag In Vergleichsliste
                            If eintrag = ReplaceRegex(Stat.Trim, "\[.+\]", basiswert) Then
                                gefunden = True
                            End If
                        Next
                        If gefunden = False Then Vergleichsliste.Add(ReplaceRegex(Stat.Trim, "\[.+\]", basiswert))
                        gefunden = False
                    End If
                Next
                result.Zahl = Lev
                result.Text = LevText
                result.ZahlMin = LevZahlMin
                Return result

            ElseIf Stat.Contains("|") And MatchRegexs(Stat, "[0-9]{1,4}-[0-9]{1,4}").Count = 1 Then
                ' This branch expects the numeric range in the first bracket pair and the
                ' alternatives in the second, since value(2) is read. For example, "+[1-2] zu
                ' [Axt|Schwert]" produces four candidates.
                m = MatchRegexs(Stat, "[0-9]{1,4}-[0-9]{1,4}")

                ' Kombination Zahlenbereich und Itembasis
                value = m(0).ToString.Split("-")
                ' At most four digits are captured, so the value is at most 9999 and fits in a
                ' Short. If the lower bound exceeds the upper, the loop runs zero times.
                Dim u As Short = CShort(value(0))
                Dim o As Short = CShort(value(1))
                Dim Itembasis As String
                Dim TempStat As String
                For zahl As Short = u To o
                    value = Stat.Split("[")
                    value2 = value(2).Split("]")
                    value = value2(0).Split("|")
                    For Each Itembasis In value

                        ' The range bracket is replaced first with the exact text "[1-2]". After
                        ' that the greedy replacement on the next line only sees the alternatives
                        ' bracket.
                        TempStat = ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\]", zahl.ToString)

                        TempStat = ReplaceRegex(TempStat, "\[.+\]", Itembasis)
                        ' Every candidate is written to the console, which for wide ranges means
                        ' (o-u+1) times the number of alternatives lines.
                        Console.WriteLine("TempStat: " & TempStat)
                        Lev = Levenshtein(row, TempStat)
                        If Lev < LevZahlMin Then
                            LevZahlMin = Lev
                            LevText = TempStat
                            Vergleichsliste.Clear()
                            Vergleichsliste.Add(row.Trim)
                            Vergleichsliste.Add(LevText)
                            If Lev = 0 Then
                                result.Zahl = Lev
                                result.Text = LevText
                                result.ZahlMin = LevZahlMin
                                Return result
                            End If
                        ElseIf Lev = LevZahlMin Then
                            For Each eintrag In Vergleichsliste
                                If eintrag = TempStat Then
                                    gefunden = True
                                End If
                            Next
                            If gefunden = False Then Vergleichsliste.Add(TempStat)
                            gefunden = False
                        End If
                    Next
                Next
                result.Zahl = Lev
                result.Text = LevText
                result.ZahlMin = LevZahlMin
                Return result

            ElseIf Stat.Contains("Charakterstufe") Then
                ' Bracketed "Charakterstufe" templates are ignored for rows that do not mention
                ' it.
                LevText = ""
                result.Text = LevText
                Return result

            Else
                ' Templates with two ranges in the form "[a-b] bis [c-d]" are expanded over every
                ' pair. "[1-2] bis [5-6]" gives "1 bis 5", "1 bis 6", "2 bis 5" and "2 bis 6".
                m = MatchRegexs(Stat, "[0-9]{1,4}-[0-9]{1,4}")
                If m.Count = 2 Then
                    value = m(0).ToString.Split("-")
                    value2 = m(1).ToString.Split("-")

                    Dim i As Short = CShort(value(0))
                    Dim j As Short = CShort(value(1))
                    Dim k As Short = CShort(value2(0))
                    Dim l As Short = CShort(value2(1))
                    For zahl As Short = i To j
                        For zahl2 As Short = k To l

                            ' The search pattern must match " bis " between the two brackets
                            ' exactly. If it does not, ReplaceRegex leaves the template unchanged,
                            ' and the brackets are included in the comparison.
                            Lev = Levenshtein(row, ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\] bis \[" & m(1).ToString & "\]", zahl.ToString & " bis " & zahl2.ToString))
                            If Lev < LevZahlMin Then
                                LevZahlMin = Lev
                                LevText = ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\] bis \[" & m(1).ToString & "\]", zahl.ToString & " bis " & zahl2.ToString)
                                Vergleichsliste.Clear()
                                Vergleichsliste.Add(row.Trim)
                                Vergleichsliste.Add(LevText)
                                If Lev = 0 Then
                                    result.Zahl = Lev
                                    result.Text = LevText
                                    result.ZahlMin = LevZahlMin
                                    Return result
                                End If
                            ElseIf Lev = LevZahlMin Then
                                For Each eintrag In Vergleichsliste
                                    If eintrag = ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\] bis \[" & m(1).ToString & "\]", zahl.ToString & " bis " & zahl2.ToString) Then
                                        gefunden = True
                                    End If
                                Next
                                If gefunden = False Then Vergleichsliste.Add(ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\] bis \[" & m(1).ToString & "\]", zahl.ToString & " bis " & zahl2.ToString))
                                gefunden = False
                            End If
                        Next  ' 2er
                    Next ' 1er

                ElseIf m.Count = 1 Then

                    ' With a single range, "+[3-5] Stärke" is tried as "+3 Stärke", "+4 Stärke"
                    ' and "+5 Stärke".
                    value = m(0).ToString.Split("-")
                    Dim i As Short = CShort(value(0))
                    Dim j As Short = CShort(value(1))
                    For zahl As Short = i To j
                        Lev = Levenshtein(row, ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\]", zahl.ToString))
                        If Lev < LevZahlMin Then
                            LevZahlMin = Lev
                            LevText = ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\]", zahl.ToString)
                            Console.WriteLine("Innerhalb LEV: " & Lev & " / " & LevText)
                            Vergleichsliste.Clear()
                            Vergleichsliste.Add(row.Trim)
                            Vergleichsliste.Add(LevText)
                            If Lev = 0 Then
                                result.Zahl = Lev
                                result.Text = LevText
                                result.ZahlMin = LevZahlMin
                                Return result
                            End If
                        ElseIf Lev = LevZahlMin Then
                            For Each eintrag In Vergleichsliste
                                If eintrag = ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\]", zahl.ToString) Then
                                    gefunden = True
                                End If
                            Next
                            If gefunden = False Then Vergleichsliste.Add(ReplaceRegex(Stat.Trim, "\[" & m(0).ToString & "\]", zahl.ToString))
                            gefunden = False
                        End If
                    Next
                Else
                    ' With zero or more than two ranges and no "|", the brackets are simply
                    ' stripped and the text is compared once.
                    Lev = Levenshtein(row, Stat.Replace("[", "").Replace("]", ""))
                    If Lev < LevZahlMin Then
                        LevZahlMin = Lev
                        LevText = Stat.Replace("[", "").Replace("]", "")
                        ' Here an exact match returns before Vergleichsliste is reset, so the list
                        ' keeps its previous contents in that case.
                        If Lev = 0 Then
                            result.Zahl = Lev
                            result.Text = LevText
                            result.ZahlMin = LevZahlMin
                            Return result
                        End If

                        Vergleichsliste.Clear()
                        Vergleichsliste.Add(row.Trim)
                        Vergleichsliste.Add(LevText)
                    ElseIf Lev = LevZahlMin Then
                        For Each eintrag In Vergleichsliste
                            If eintrag = Stat.Replace("[", "").Replace("]", "") Then gefunden = True
                        Next
                        If gefunden = False Then Vergleichsliste.Add(Stat.Replace("[", "").Replace("]", ""))
                        gefunden = False
                    End If
                End If

                ' Reached after any bracketed expansion that found no exact match. Text is empty
                ' unless some candidate improved on the incoming minimum.
                result.Zahl = Lev
                result.Text = LevText
                result.ZahlMin = LevZahlMin
                Return result
            End If
        End If
        ' Reached when a plain template scored worse than LevZahlMin.
        result.Text = ""
        Return result


    End Function

    ''' <summary>
    ''' Returns a new black-and-white bitmap and leaves Screen unchanged. The caller owns the result
    ''' and must dispose it, as the menu handlers shown here do.
    ''' </summary>
    Public Function GetSchriftBWfast(ByVal Screen As Bitmap) As Bitmap
        Dim Farbe As Color
        Dim neuFarbe As Color
        Dim x As Integer
        Dim y As Integer
        Dim r As Double
        Dim g As Double
        Dim b As Double
        ' Typfarben counts pixels per class alongside dic. Only dic is used to pick the dominant
        ' colour in this method.
        Dim Typfarben As sTypFarben

        Typfarben = Nothing
        ' The counters are created in this order, and the dominant-colour search walks them in the
        ' same order. On equal counts the earlier name wins because the comparison is strictly
        ' greater.
        Dim dic As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)
        Dim max As Integer = 0
        Dim maxstr As String = ""
        dic.Add("Gold", 0)
        dic.Add("Grün", 0)
        dic.Add("Gelb", 0)
        dic.Add("Blau", 0)
        dic.Add("Weiss", 0)
        dic.Add("Grau", 0)
        dic.Add("Orange", 0)
        dic.Add("Rot", 0)
        ' FastPix edits this copy. Its size equals Screen's, so the loops can use Screen's
        ' dimensions.
        Dim temp As New Bitmap(Screen)
        Using FP As New FastPix(temp, False)
            For y = 0 To Screen.Height - 1
                For x = 0 To Screen.Width - 1
                    Farbe = FP.GetPixel(x, y)

                    ' Each channel is scaled to 0..1, raised to Gamma and scaled back. With a
                    ' Gamma of 2, a value of 128 would become about 64, which darkens midtones
                    ' before the thresholds are applied.
                    r = Math.Pow(Farbe.R / 255, Gamma) * 255
                    g = Math.Pow(Farbe.G / 255, Gamma) * 255
                    b = Math.Pow(Farbe.B / 255, Gamma) * 255
                    ' Convert.ToInt16 rounds to the nearest integer, with halves going to the even
                    ' number. The channels stay within 0..255 for any non-negative Gamma.
                    neuFarbe = Color.FromArgb(Convert.ToInt16(r), Convert.ToInt16(g), Convert.ToInt16(b))

                    ' ganz unschön aber läuft am schnellsten
                    If neuFarbe.R >= 160 And ((neuFarbe.G = neuFarbe.R) Or (neuFarbe.G = neuFarbe.R - 1) Or (neuFarbe.G = neuFarbe.R + 1)) And neuFarbe.B <= 105 Then
                        ' Pixels in a text colour class become black. Everything else becomes
                        ' white on the Else branch, so recognition sees dark text on a light
                        ' background.
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.gelb += 1
                        dic("Gelb") = dic("Gelb") + 1
                    ElseIf neuFarbe.R >= 135 And ((neuFarbe.G = neuFarbe.R) Or (neuFarbe.G = neuFarbe.R - 1) Or (neuFarbe.G = neuFarbe.R + 1)) And ((neuFarbe.B = neuFarbe.R) Or (neuFarbe.B = neuFarbe.R - 1) Or (neuFarbe.B = neuFarbe.R + 1)) Then
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.weiss += 1
                        dic("Weiss") = dic("Weiss") + 1
                    ElseIf neuFarbe.R <= 120 And neuFarbe.R >= 80 And ((neuFarbe.G = neuFarbe.R) Or (neuFarbe.G = neuFarbe.R - 1) Or (neuFarbe.G = neuFarbe.R + 1)) And ((neuFarbe.B = neuFarbe.R) Or (neuFarbe.B = neuFarbe.R - 1) Or (neuFarbe.B = neuFarbe.R + 1)) Then
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.grau += 1
                        dic("Grau") = dic("Grau") + 1
                    ElseIf neuFarbe.B >= 130 And ((neuFarbe.G >= neuFarbe.B * 0.4) And (neuFarbe.G <= neuFarbe.B * 0.5)) And ((neuFarbe.R >= neuFarbe.B * 0.4) And (neuFarbe.R <= neuFarbe.B * 0.5)) Then
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.blau += 1
                        dic("Blau") = dic("Blau") + 1
                    ElseIf neuFarbe.R >= 130 And ((neuFarbe.G = neuFarbe.B) Or (neuFarbe.G = neuFarbe.B - 1) Or (neuFarbe.G = neuFarbe.B + 1)) And (neuFarbe.B <= 111) Then
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.rot += 1
                        dic("Rot") = dic("Rot") + 1
                    ElseIf neuFarbe.R >= 200 And neuFarbe.G >= 130 And neuFarbe.G <= 170 And neuFarbe.B <= 10 Then
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.orange += 1
                        dic("Orange") = dic("Orange") + 1
                    ElseIf neuFarbe.R >= 110 And ((neuFarbe.G >= neuFarbe.R * 0.86) And (neuFarbe.G <= neuFarbe.R * 0.93)) And ((neuFarbe.B >= neuFarbe.R * 0.57) And (neuFarbe.B <= neuFarbe.R * 0.64)) Then
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.gold += 1
                        dic("Gold") = dic("Gold") + 1
                    ElseIf neuFarbe.R <= 111 And ((neuFarbe.B = neuFarbe.R) Or (neuFarbe.B = neuFarbe.R - 1) Or (neuFarbe.B = neuFarbe.R + 1)) And neuFarbe.G >= 130 Then
                        FP.SetPixel(x, y, Color.Black)
                        Typfarben.gruen += 1
                        dic("Grün") = dic("Grün") + 1
                    Else
                        FP.SetPixel(x, y, Color.White)
                    End If
                Next
                ' The dominant colour is decided once, after rows 0..30 have been classified, so
                ' only the top 31 rows count. An image shorter than 31 rows leaves Itemfarbe
                ' untouched, and if no pixel matched, Itemfarbe becomes an empty string.
                If y = 30 Then
                    For Each Farbname In dic.Keys
                        If dic(Farbname) > max Then
                            max = dic(Farbname)
                            maxstr = Farbname
                        End If
                    Next
                    Itemfarbe = maxstr
                    ' With FehlerFinden set, the per-class counts from those rows are shown for
                    ' checking the thresholds.
                    If FehlerFinden Then MsgBox("Farben:" & vbNewLine & "Gold: " & dic("Gold") & vbNewLine & "Grün: " & dic("Grün") & vbNewLine & "Blau: " & dic("Blau") & vbNewLine & "Rot: " & dic("Rot") & vbNewLine & "Orange: " & dic("Orange") & vbNewLine & "Gelb: " & dic("Gelb") & vbNewLine & "Grau: " & dic("Grau") & vbNewLine & "Weiß: " & dic("Weiss"))
                End If
            Next
        End Using
        Return temp
    End Function

    ''' <summary>
    ''' Returns the recognised text plus a trailing newline, or Nothing after any exception, so
    ''' callers must handle Nothing.
    ''' </summary>
    Private Function ReadByTesseract(ByVal Screen As Bitmap) As String
        ' The relative path resolves against the process working directory. Recognition uses the
        ' "diablodeu" language data found there.
        Dim datapath = "./tessdata"
        Dim result As String = ""

        Try
            ' A new engine is built and disposed on every call, so each read pays the cost of
            ' loading the language data.
            Using engine = New TesseractEngine(datapath, "diablodeu", EngineMode.Default)
                Using pix = PixConverter.ToPix(Screen)
                    Using page = engine.Process(pix)
                        result = result & page.GetText & vbNewLine
                    End Using
                End Using
            End Using
            Return result
        Catch e As Exception
            Console.WriteLine("Unexpected Error: " & e.Message)
            MsgBox("Unexpected Error: " & e.StackTrace)
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Edit distance with unit cost for insert, delete and substitute. Characters are compared
    ''' exactly, so case matters. "Axt" against "Art" gives 1, and time grows with the product of
    ''' the two lengths.
    ''' </summary>
    Public Function Levenshtein(ByVal s As String, ByVal t As String) As Integer
        Dim n As Integer = s.Length()
        Dim m As Integer = t.Length()
        Dim d(n + 1, m + 1) As Integer

        ' An empty string is at the length of the other string, so no table is needed.
        If n = 0 Then
            Return m
        End If

        If m = 0 Then
            Return n
        End If

        Dim i As Integer = 0
        Dim j As Integer = 0

        ' Row and column zero hold the cost of deleting or inserting every character of a prefix.
        For i = 0 To n
            d(i, 0) = i
        Next

        For j = 0 To m
            d(0, j) = j
        Next

        Dim cost As Integer

        For i = 1 To n
            For j = 1 To m
                If (t.Chars(j - 1) = s.Chars(i - 1)) Then
                    cost = 0
                Else
                    cost = 1
                End If

                ' d(i, j) is the distance between the first i characters of s and the first j of
                ' t. It takes the cheapest of a deletion, an insertion, or a match or substitution
                ' from the diagonal.
                d(i, j) = Math.Min(Math.Min(d(i - 1, j) + 1, d(i, j - 1) + 1), d(i - 1, j - 1) + cost)
            Next
        Next

        Return d(n, m)
    End Function


    Private Sub TestscanAusDateiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestscanAusDateiToolStripMenuItem.Click
        ' The fixed screenshot is read from the working directory. Only the side effects of the
        ' conversion remain, namely Itemfarbe and the optional count message, because the result
        ' bitmap is disposed at once.
        Dim Org As Image = Image.FromFile(".\Screenshot003.png")
        GetSchriftBWfast(Org).Dispose()
        Org.Dispose()

    End Sub

    Private Sub SNIPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SNIPToolStripMenuItem.Click

        Dim sn As Bitmap = SnippingTool.Snip()
        ' The snip goes to the clipboard before conversion.
        Clipboard.SetDataObject(sn)
        ' The converted bitmap is discarded. This call only updates Itemfarbe and may show the
        ' colour counts.
        GetSchriftBWfast(sn).Dispose()

    End Sub

    Private Sub TpyauswahlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TpyauswahlToolStripMenuItem.Click
        Dim ty As New Typauswahl

        If ty.ShowDialog = DialogResult.OK Then
            ' The dialog's Textspeicher text is echoed only when the dialog closes with OK.
            MsgBox(ty.Textspeicher.Text)
        End If

    End Sub

    Private Sub FastpixTestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FastpixTestToolStripMenuItem.Click
        Dim Org As Image = Image.FromFile(".\Screenshot003.png")
        ' Copying into a Bitmap lets the file image be disposed straight away, which releases the
        ' file lock Image.FromFile holds.
        Dim Bild As New Bitmap(Org)
        Org.Dispose()


        Using FP As New FastPix(Bild, False)
            For y As Integer = 0 To Bild.Height - 1
                For x As Integer = 0 To Bild.Width - 1
                    ' Painting every pixel orange exercises SetPixel alone. The two message boxes
                    ' mark the end of the FastPix pass and of the conversion that follows.
                    FP.SetPixel(x, y, Color.Orange)

                Next
            Next
        End Using
        MsgBox("Ende Fastpix")
        GetSchriftBWfast(Bild).Dispose()
        Bild.Dispose()
        MsgBox("Ende Getpix")

    End Sub

    Private Sub GößerGleichTestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GößerGleichTestToolStripMenuItem.Click

        Dim Gesamtliste As New List(Of String)
        Dim RegexChar As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Dim RegexStr As String = ""
        Dim RegexResult As String

        For Each item As clsBaseItem In BaseItems
            Gesamtliste.Add(item.Name)
        Next

        For Each item As clsSetAndUniqueItem In SetAndUniqueItems
            Gesamtliste.Add(item.Name)
            ' Descriptions are split at ")" so each fragment can be checked on its own. The ")"
            ' itself is removed from every fragment.
            Dim Teile() As String = item.GetDesc(False).Split(")")
            For Each entry In Teile
                Gesamtliste.Add(entry)
            Next
        Next

        For Each item As clsRWItem In RWItems
            Gesamtliste.Add(item.Name)
            Dim Teile() As String = item.GetDesc(False).Split(")")
            For Each entry In Teile
                Gesamtliste.Add(entry)
            Next
        Next


        For Each entry As String In Gesamtliste
            entry = entry.Trim
            If Not entry = "" Then
                ' Collects hyphenated words whose second part starts with a capital, such as
                ' "Kälte-Schaden". An empty result is treated as no match.
                RegexResult = MatchRegex(entry, "[A-Za-zäöüß]+-[A-Z][a-zäöüß]+")
                If Not RegexResult = "" Then
                    ' The dictionary keys act as a set, so each word is copied to the clipboard
                    ' only once.
                    If Not RegexChar.ContainsKey(RegexResult) Then RegexChar.Add(RegexResult, "")
                End If
            End If
        Next
        For Each temp As String In RegexChar.Keys
            RegexStr = RegexStr & temp & vbNewLine
        Next
        My.Computer.Clipboard.SetText(RegexStr)
        MsgBox("In Zwischenablage kopiert")

    End Sub

    Private Sub ShowPicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowPicToolStripMenuItem.Click
        Dim Org As Image = Image.FromFile(".\Screenshot003.png")
        ' The image is not disposed here because the picture box keeps displaying it. The file
        ' therefore stays locked while it is shown.
        FShowPic.PBPic.Image = Org
        FShowPic.Show()
    End Sub

    Private Sub BildanpassungToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BildanpassungToolStripMenuItem.Click
        FShowPic.Close()

        ' Shows whatever Screentemp currently holds, after closing the picture preview.
        FAdjustPic.PBColor.Image = Screentemp
        FAdjustPic.Show()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container holds designer-created components. It is disposed only on an
        ' explicit dispose, before the base form cleans up.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
