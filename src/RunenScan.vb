''' <summary>
''' Counts items in a screenshot of another program's window by comparing fixed-size grid cells
''' against bitmap templates stored beside the executable. It then turns the counts into clsItem
''' entries for the mule chosen in FMain. A button handler brings the target window to the front,
''' captures it with a simulated Print Screen, and passes the image to the scan methods selected by
''' CBRunen and CBPGM. Each scan seeds its tally from DGVRunenCount's rows and writes the merged
''' tally back, so successive scans accumulate. OKButton_Click later replaces the mule's matching
''' items with the grid's rows.
''' </summary>
Public Class RunenScan

#Region "Eigene Funktionen"

    ''' <summary>
    ''' Restores the position and checkbox states that CancleButton_Click and OKButton_Click store
    ''' in My.Settings, so the form reopens where it was left.
    ''' </summary>
    Private Sub RunenScan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.RunenScanLocation
        Me.CBRunen.Checked = My.Settings.RunenScanCBRunen
        Me.CBPGM.Checked = My.Settings.RunenScanCBPGM
    End Sub

    ''' <summary>
    ''' Scans two grids in the screenshot, the chest (8 rows by 6 columns) and the inventory (4 rows
    ''' by 10 columns), against every template in the Runen folder, comparing only the green
    ''' channel. Each cell counts at most one template, and the totals are merged into
    ''' DGVRunenCount.
    ''' </summary>
    Private Sub RunenauslesenMain(Screenshot As Image)
        ' The screenshot is copied into a Bitmap so that GetPixel can read it.
        Dim TempBitmap As New Bitmap(Screenshot, Screenshot.Size)

        ' Only slice 2 is written here, and only at n 4..19 and m 3..20. Every other element stays
        ' zero, so the later sum over the whole array equals the green differences alone. The
        ' array is not cleared between templates, but each template overwrites the same cells.
        Dim Differenz(3, 24, 24) As Double
        Dim Differenzgesamt As Double = 0.0

        Dim Verschiebungx, Verschiebungy As Integer
        ' Top-left of the chest grid for an 800x600 capture; the lines below shift it for larger
        ' captures.
        Verschiebungx = 156
        Verschiebungy = 144
        Dim VerschiebungxInv, VerschiebungyInv As Integer
        ' Top-left of the inventory grid for an 800x600 capture.
        VerschiebungxInv = 421
        VerschiebungyInv = 317

        Dim RunenzellenScanx, RunenzellenScany As Integer

        Dim ColorCap, ColorCom As Color

        ' The match threshold in units of full-scale channel difference; a cell matches only when
        ' the rounded score is strictly below it.
        Dim Grenzwert As Double = My.Settings.RunenGrenzwert

        ' Maps each template name (its file name without .bmp) to a count.
        Dim RunenZaehlung As New Dictionary(Of String, Integer)
        Dim Treffer As Integer = 0

        Dim RunenPfad As String = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "Runen"

        Dim Itemname As String

        LStatus.Text = "Status: Runen scannen"
        Me.Refresh()

        ' Starting from the grid's current rows makes a Runen scan and a PGM scan, or repeated
        ' scans, add up instead of replacing each other. Two rows with the same name would make
        ' Add throw.
        For Each myr As DataGridViewRow In DGVRunenCount.Rows
            RunenZaehlung.Add(myr.Cells(0).Value, myr.Cells(1).Value)
        Next
        ' The grid is emptied here and rebuilt from the dictionary after both passes.
        DGVRunenCount.Rows.Clear()

        Dim RunenFolder As New IO.DirectoryInfo(RunenPfad)
        ' The template list is read once per scan, and each template file is reopened for every
        ' cell it is tried against.
        Dim RunenDirectory() As IO.FileInfo = RunenFolder.GetFiles("*.bmp")

        Dim Durchlauf As Integer

        ' Pass 0 scans the chest grid and pass 1 the inventory grid; both use the same cell pitch,
        ' sample window and threshold.
        For Durchlauf = 0 To 1
            If Durchlauf = 0 Then
                'Truhe
                RunenzellenScanx = Verschiebungx + (TempBitmap.Size.Width - 800) / 2
                ' For a 1024x768 capture: x = 156 + 224 / 2 = 268 and y = 144 + 768 - 600 - 112 =
                ' 200. Assigning the Double from "/" to an Integer rounds it, so an odd width
                ' gives a half that is rounded.
                RunenzellenScany = Verschiebungy + TempBitmap.Size.Height - 600 - (TempBitmap.Size.Width - 800) / 2
                Dim Reihen As Integer = 7
                Dim Spalten As Integer = 5
                ' The loops run 0 To Reihen and 0 To Spalten inclusive, so 7 and 5 give 8 rows and
                ' 6 columns, 48 cells.
                For y As Integer = 0 To Reihen 'y = Truhenreihe
                    For x As Integer = 0 To Spalten 'x = Truhenspalte
                        LStatus.Text = "Status: Truhe Feld: " & CStr(y + 1) & " / " & CStr(x + 1)
                        ' The scan runs on the UI thread, so without Refresh the status text would
                        ' not repaint until the whole scan finished.
                        Me.Refresh()
                        Dim FileT As IO.FileInfo
                        ' Templates are tried in array order, and the first one under the
                        ' threshold claims the cell, even if a later template would score lower.
                        For Each FileT In RunenDirectory
                            ' The score restarts at zero for every template.
                            Differenzgesamt = 0
                            ' EndsWith is case-sensitive, so a file listed by GetFiles whose
                            ' extension has other letter case is skipped without effect.
                            If FileT.Name.EndsWith(".bmp") = True Then
                                ' Replace removes every ".bmp" in the name, not only the final
                                ' one.
                                Itemname = FileT.Name.Replace(".bmp", "")

                                ' Image.FromFile keeps the file locked until it is disposed.
                                ' Copying into a new Bitmap and disposing the loaded image
                                ' releases the file while the copy is compared.
                                Dim CompareImage As Image = Image.FromFile(RunenPfad & System.IO.Path.DirectorySeparatorChar & FileT.Name)
                                Dim CompareBitmap As New Bitmap(CompareImage, CompareImage.Size)
                                CompareImage.Dispose()

                                ' The sampled window is 16 columns by 18 rows, 288 pixels, read at
                                ' template offsets 5..20 and 4..21, so every template must be at
                                ' least 21 by 22 pixels.
                                For m As Integer = 3 To 20 'y
                                    For n As Integer = 4 To 19 'x
                                        ColorCap = CompareBitmap.GetPixel(n + 1, m + 1)
                                        ' Cells are 29 px apart. At 800x600, chest cell row 1,
                                        ' column 2 starts at x = 156 + 58 and y = 144 + 29, and
                                        ' the same template offset is added to both.
                                        ColorCom = TempBitmap.GetPixel(n + 1 + RunenzellenScanx + (29 * x), m + 1 + RunenzellenScany + (29 * y))
                                        ' Val turns the byte channels into Doubles so the
                                        ' subtraction can go negative before Math.Abs; each
                                        ' difference lies between 0 and 255.
                                        Differenz(2, n, m) = Math.Abs(Val(ColorCap.G) - Val(ColorCom.G))
                                    Next
                                Next
                                CompareBitmap.Dispose()

                                ' Sums all 4 x 25 x 25 elements, with the unwritten zeros
                                ' included.
                                For Each l As Double In Differenz
                                    Differenzgesamt = Differenzgesamt + l
                                Next

                                ' Dividing by 255 gives the score in full-scale pixels, between 0
                                ' and 288. If every sampled pixel differs by 51 in green, the sum
                                ' is 288 * 51 = 14688, and 14688 / 255 = 57.6.
                                If Math.Round(Differenzgesamt / 255, 4) < Grenzwert Then
                                    ' An existing count is read, removed and re-added plus one; a
                                    ' new name starts at 1.
                                    If RunenZaehlung.ContainsKey(Itemname) Then
                                        Dim Zaehlvar As Integer = RunenZaehlung.Item(Itemname)
                                        RunenZaehlung.Remove(Itemname)
                                        RunenZaehlung.Add(Itemname, Zaehlvar + 1)
                                    Else
                                        RunenZaehlung.Add(Itemname, 1)
                                    End If
                                    ' Treffer tells the template loop to stop after the first
                                    ' match in this cell.
                                    Treffer = 1
                                End If
                            End If
                            If Treffer <> 0 Then
                                ' Reset before the exit so that the next cell starts without a
                                ' match.
                                Treffer = 0
                                Exit For
                            End If
                        Next
                    Next
                Next
            Else
                'Inventar
                RunenzellenScanx = VerschiebungxInv + (TempBitmap.Size.Width - 800) / 2
                ' At 800x600 the inventory grid starts at 421, 317; it shifts exactly as the chest
                ' grid does for larger captures.
                RunenzellenScany = VerschiebungyInv + TempBitmap.Size.Height - 600 - (TempBitmap.Size.Width - 800) / 2
                Dim Reihen As Integer = 3
                Dim Spalten As Integer = 9
                ' This covers 4 rows by 10 columns. The capture must reach 533 + 9 * 29 + 20 = 814
                ' px across at 1024 wide.
                For y As Integer = 0 To Reihen 'y = Inventarreihe
                    For x As Integer = 0 To Spalten 'x = Inventarspalte
                        ' Same per-cell matching as the chest pass, over 40 inventory cells.
                        LStatus.Text = "Status: Inventar Feld: " & CStr(y + 1) & " / " & CStr(x + 1)
                        Me.Refresh()
                        Dim FileT As IO.FileInfo
                        For Each FileT In RunenDirectory
                            Differenzgesamt = 0
                            If FileT.Name.EndsWith(".bmp") = True Then
                                Itemname = FileT.Name.Replace(".bmp", "")

                                Dim CompareImage As Image = Image.FromFile(RunenPfad & System.IO.Path.DirectorySeparatorChar & FileT.Name)
                                Dim CompareBitmap As New Bitmap(CompareImage, CompareImage.Size)
                                CompareImage.Dispose()

                                For m As Integer = 3 To 20 'y
                                    For n As Integer = 4 To 19 'x
                                        ColorCap = CompareBitmap.GetPixel(n + 1, m + 1)
                                        ColorCom = TempBitmap.GetPixel(n + 1 + RunenzellenScanx + (29 * x), m + 1 + RunenzellenScany + (29 * y))
                                        Differenz(2, n, m) = Math.Abs(Val(ColorCap.G) - Val(ColorCom.G))
                                    Next
                                Next
                                CompareBitmap.Dispose()

                                For Each l As Double In Differenz
                                    Differenzgesamt = Differenzgesamt + l
                                Next

                                ' Green-only score against the same threshold as the chest pass.
                                If Math.Round(Differenzgesamt / 255, 4) < Grenzwert Then
                                    If RunenZaehlung.ContainsKey(Itemname) Then
                                        Dim Zaehlvar As Integer = RunenZaehlung.Item(Itemname)
                                        RunenZaehlung.Remove(Itemname)
                                        RunenZaehlung.Add(Itemname, Zaehlvar + 1)
                                    Else
                                        RunenZaehlung.Add(Itemname, 1)
                                    End If
                                    Treffer = 1
                                End If
                            End If
                            If Treffer <> 0 Then
                                Treffer = 0
                                Exit For
                            End If
                        Next
                    Next
                Next
            End If
        Next

        ' The total includes counts that came from the grid before this scan, not only this scan's
        ' matches.
        Dim Anzahl As Integer = 0

        For Each d As KeyValuePair(Of String, Integer) In RunenZaehlung
            ' Rows are written in dictionary order and then sorted by the Rune column.
            DGVRunenCount.Rows.Add(d.Key, d.Value)
            Anzahl = Anzahl + d.Value
        Next
        DGVRunenCount.Sort(Rune, ComponentModel.ListSortDirection.Ascending)
        ' The label shows the merged total over every name in the grid.
        LStatus.Text = "Status: " & CStr(Anzahl) & " Runen gefunden."
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Same two-grid scan as RunenauslesenMain, but against the PGMs folder and PGMGrenzwert, with
    ''' red, green and blue all compared. It also logs every cell and template score to the console.
    ''' </summary>
    Private Sub PGMsauslesenMain(Screenshot As Image)
        Dim TempBitmap As New Bitmap(Screenshot, Screenshot.Size)

        ' Slices 1 to 3 hold the red, green and blue differences at the same cell positions; slice
        ' 0 is never written and adds nothing.
        Dim Differenz(3, 24, 24) As Double
        Dim Differenzgesamt As Double = 0.0
        Dim DifferenzQuotient As Double

        Dim Verschiebungx, Verschiebungy As Integer
        Verschiebungx = 156
        Verschiebungy = 144
        Dim VerschiebungxInv, VerschiebungyInv As Integer
        VerschiebungxInv = 421
        VerschiebungyInv = 317

        Dim RunenzellenScanx, RunenzellenScany As Integer

        Dim ColorCap, ColorCom As Color

        ' A threshold of its own, because this score averages three channels.
        Dim Grenzwert As Double = My.Settings.PGMGrenzwert

        Dim RunenZaehlung As New Dictionary(Of String, Integer)
        Dim Treffer As Integer = 0

        ' Collects one line per cell and template score, whether it matched or not, for the
        ' console output at the end.
        Dim DifferenzString As String = Nothing

        Dim PGMPfad As String = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "PGMs"

        Dim Itemname As String

        LStatus.Text = "Status: PGMs scannen"
        Me.Refresh()

        ' Rune rows left by an earlier Runen scan are seeded here too, so they survive in the
        ' rebuilt grid.
        For Each myr As DataGridViewRow In DGVRunenCount.Rows
            RunenZaehlung.Add(myr.Cells(0).Value, myr.Cells(1).Value)
        Next
        DGVRunenCount.Rows.Clear()

        Dim RunenFolder As New IO.DirectoryInfo(PGMPfad)
        Dim RunenDirectory() As IO.FileInfo = RunenFolder.GetFiles("*.bmp")

        Dim Durchlauf As Integer
        For Durchlauf = 0 To 1
            If Durchlauf = 0 Then
                'Truhe
                RunenzellenScanx = Verschiebungx + (TempBitmap.Size.Width - 800) / 2
                RunenzellenScany = Verschiebungy + TempBitmap.Size.Height - 600 - (TempBitmap.Size.Width - 800) / 2
                Dim Reihen As Integer = 7
                Dim Spalten As Integer = 5
                For y As Integer = 0 To Reihen 'y = Truhenreihe
                    For x As Integer = 0 To Spalten 'x = Truhenspalte
                        LStatus.Text = "Status: Truhe Feld: " & CStr(y + 1) & " / " & CStr(x + 1)
                        Me.Refresh()
                        Dim FileT As IO.FileInfo
                        For Each FileT In RunenDirectory
                            Differenzgesamt = 0
                            If FileT.Name.EndsWith(".bmp") = True Then
                                Itemname = FileT.Name.Replace(".bmp", "")

                                Dim CompareImage As Image = Image.FromFile(PGMPfad & System.IO.Path.DirectorySeparatorChar & FileT.Name)
                                Dim CompareBitmap As New Bitmap(CompareImage, CompareImage.Size)
                                CompareImage.Dispose()

                                For m As Integer = 3 To 20 'y
                                    For n As Integer = 4 To 19 'x
                                        ColorCap = CompareBitmap.GetPixel(n + 1, m + 1)
                                        ColorCom = TempBitmap.GetPixel(n + 1 + RunenzellenScanx + (29 * x), m + 1 + RunenzellenScany + (29 * y))
                                        ' All three channel differences are recorded, so a
                                        ' template must match in colour, not only in green.
                                        Differenz(1, n, m) = Math.Abs(Val(ColorCap.R) - Val(ColorCom.R))
                                        Differenz(2, n, m) = Math.Abs(Val(ColorCap.G) - Val(ColorCom.G))
                                        Differenz(3, n, m) = Math.Abs(Val(ColorCap.B) - Val(ColorCom.B))
                                    Next
                                Next
                                CompareBitmap.Dispose()

                                For Each l As Double In Differenz
                                    Differenzgesamt = Differenzgesamt + l
                                Next

                                ' The sum of three channels is divided by 3 * 255 = 765, so the
                                ' score is still between 0 and 288. With differences of 30, 60 and
                                ' 90 at every pixel: 288 * 180 / 765 = 67.7647.
                                DifferenzQuotient = Math.Round(Differenzgesamt / 765, 4)
                                ' The line has the form "row/column - score/name", using
                                ' zero-based row and column.
                                DifferenzString = DifferenzString & CStr(y) & "/" & CStr(x) & " - " & CStr(DifferenzQuotient) & "/" & Itemname & vbNewLine

                                ' Compares the already rounded quotient, which is the same value
                                ' that was logged.
                                If DifferenzQuotient < Grenzwert Then
                                    If RunenZaehlung.ContainsKey(Itemname) Then
                                        Dim Zaehlvar As Integer = RunenZaehlung.Item(Itemname)
                                        RunenZaehlung.Remove(Itemname)
                                        RunenZaehlung.Add(Itemname, Zaehlvar + 1)
                                    Else
                                        RunenZaehlung.Add(Itemname, 1)
                                    End If
                                    Treffer = 1
                                End If
                            End If
                            If Treffer <> 0 Then
                                Treffer = 0
                                Exit For
                            End If
                        Next
                    Next
                Next
            Else
                'Inventar
                RunenzellenScanx = VerschiebungxInv + (TempBitmap.Size.Width - 800) / 2
                RunenzellenScany = VerschiebungyInv + TempBitmap.Size.Height - 600 - (TempBitmap.Size.Width - 800) / 2
                Dim Reihen As Integer = 3
                Dim Spalten As Integer = 9
                For y As Integer = 0 To Reihen 'y = Inventarreihe
                    For x As Integer = 0 To Spalten 'x = Inventarspalte
                        LStatus.Text = "Status: Inventar Feld: " & CStr(y + 1) & " / " & CStr(x + 1)
                        Me.Refresh()
                        Dim FileT As IO.FileInfo
                        For Each FileT In RunenDirectory
                            Differenzgesamt = 0
                            If FileT.Name.EndsWith(".bmp") = True Then
                                Itemname = FileT.Name.Replace(".bmp", "")

                                Dim CompareImage As Image = Image.FromFile(PGMPfad & System.IO.Path.DirectorySeparatorChar & FileT.Name)
                                Dim CompareBitmap As New Bitmap(CompareImage, CompareImage.Size)
                                CompareImage.Dispose()

                                For m As Integer = 3 To 20 'y
                                    For n As Integer = 4 To 19 'x
                                        ColorCap = CompareBitmap.GetPixel(n + 1, m + 1)
                                        ColorCom = TempBitmap.GetPixel(n + 1 + RunenzellenScanx + (29 * x), m + 1 + RunenzellenScany + (29 * y))
                                        Differenz(1, n, m) = Math.Abs(Val(ColorCap.R) - Val(ColorCom.R))
                                        Differenz(2, n, m) = Math.Abs(Val(ColorCap.G) - Val(ColorCom.G))
                                        Differenz(3, n, m) = Math.Abs(Val(ColorCap.B) - Val(ColorCom.B))
                                    Next
                                Next
                                CompareBitmap.Dispose()

                                For Each l As Double In Differenz
                                    Differenzgesamt = Differenzgesamt + l
                                Next

                                DifferenzQuotient = Math.Round(Differenzgesamt / 765, 4)
                                ' The inventory pass appends to the same log, so rows 0..7 of the
                                ' chest and rows 0..3 of the inventory both appear with row/column
                                ' prefixes.
                                DifferenzString = DifferenzString & CStr(y) & "/" & CStr(x) & " - " & CStr(DifferenzQuotient) & "/" & Itemname & vbNewLine

                                If DifferenzQuotient < Grenzwert Then
                                    If RunenZaehlung.ContainsKey(Itemname) Then
                                        Dim Zaehlvar As Integer = RunenZaehlung.Item(Itemname)
                                        RunenZaehlung.Remove(Itemname)
                                        RunenZaehlung.Add(Itemname, Zaehlvar + 1)
                                    Else
                                        RunenZaehlung.Add(Itemname, 1)
                                    End If
                                    Treffer = 1
                                End If
                            End If
                            If Treffer <> 0 Then
                                Treffer = 0
                                Exit For
                            End If
                        Next
                    Next
                Next
            End If
        Next

        Dim Anzahl As Integer = 0

        For Each d As KeyValuePair(Of String, Integer) In RunenZaehlung
            DGVRunenCount.Rows.Add(d.Key, d.Value)
            Anzahl = Anzahl + d.Value
        Next
        DGVRunenCount.Sort(Rune, ComponentModel.ListSortDirection.Ascending)
        ' As in the rune scan, the count covers every row now in the grid.
        LStatus.Text = "Status: " & CStr(Anzahl) & " PGMs gefunden."
        Me.Refresh()
        ' Prints the collected score log, then blocks on Console.ReadLine until a line is read,
        ' before returning to the button handler.
        Console.WriteLine(DifferenzString)
        Console.ReadLine()
    End Sub

    ''' <summary>
    ''' Scans a single 4 row by 3 column grid with the same 29 px pitch, sample window and
    ''' green-only score as RunenauslesenMain.
    ''' </summary>
    Private Sub RunenauslesenCube(Screenshot As Image)
        Dim TempBitmap As New Bitmap(Screenshot, Screenshot.Size)

        Dim Differenz(3, 24, 24) As Double
        Dim Differenzgesamt As Double = 0.0

        Dim Verschiebungx As Integer

        ' For 800x600 the grid starts at 200, 201. At 1024x768 it starts at 200 + 112 = 312 and
        ' 201 + 168 - 112 = 257.
        Verschiebungx = 200 + (TempBitmap.Size.Width - 800) / 2
        Dim Verschiebungy As Integer = 201 + TempBitmap.Size.Height - 600 - (TempBitmap.Size.Width - 800) / 2

        Dim ColorCap, ColorCom As Color

        Dim Grenzwert As Double = My.Settings.RunenGrenzwert

        Dim RunenZaehlung As New Dictionary(Of String, Integer)
        Dim Treffer As Integer = 0

        Dim RunenPfad As String = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "Runen"

        Dim Itemname As String

        LStatus.Text = "Status: Runen scannen"
        Me.Refresh()

        For Each myr As DataGridViewRow In DGVRunenCount.Rows
            RunenZaehlung.Add(myr.Cells(0).Value, myr.Cells(1).Value)
        Next
        DGVRunenCount.Rows.Clear()

        Dim RunenFolder As New IO.DirectoryInfo(RunenPfad)
        Dim RunenDirectory() As IO.FileInfo = RunenFolder.GetFiles("*.bmp")

        ' z is the row and x the column; the pixel loops use y and x1 so that they do not shadow
        ' these.
        For z As Integer = 0 To 3 'z = Cubereihe
            For x As Integer = 0 To 2 'x = Cubespalte
                LStatus.Text = "Status: Cube Feld: " & CStr(z + 1) & " / " & CStr(x + 1)
                Me.Refresh()
                Dim FileT As IO.FileInfo
                For Each FileT In RunenDirectory
                    Differenzgesamt = 0
                    If FileT.Name.EndsWith(".bmp") = True Then
                        Itemname = FileT.Name.Replace(".bmp", "")

                        Dim CompareImage As Image = Image.FromFile(RunenPfad & System.IO.Path.DirectorySeparatorChar & FileT.Name)
                        Dim CompareBitmap As New Bitmap(CompareImage, CompareImage.Size)
                        CompareImage.Dispose()

                        For y As Integer = 3 To 20 'y
                            For x1 As Integer = 4 To 19 'x
                                ColorCap = CompareBitmap.GetPixel(x1 + 1, y + 1)
                                ' Cell at row z and column x, sampled at the same template offsets
                                ' as the other scans.
                                ColorCom = TempBitmap.GetPixel(x1 + 1 + Verschiebungx + (29 * x), y + 1 + Verschiebungy + (29 * z))
                                Differenz(2, x1, y) = Math.Abs(Val(ColorCap.G) - Val(ColorCom.G))
                            Next
                        Next
                        CompareBitmap.Dispose()

                        For Each a As Double In Differenz
                            Differenzgesamt = Differenzgesamt + a
                        Next

                        ' Same green-only score and RunenGrenzwert test as the main rune scan.
                        If Math.Round(Differenzgesamt / 255, 4) < Grenzwert Then
                            If RunenZaehlung.ContainsKey(Itemname) Then
                                Dim Zaehlvar As Integer = RunenZaehlung.Item(Itemname)
                                RunenZaehlung.Remove(Itemname)
                                RunenZaehlung.Add(Itemname, Zaehlvar + 1)
                            Else
                                RunenZaehlung.Add(Itemname, 1)
                            End If
                            Treffer = 1
                        End If
                    End If
                    If Treffer <> 0 Then
                        Treffer = 0
                        Exit For
                    End If
                Next
            Next
        Next

        Dim Anzahl As Integer = 0

        For Each d As KeyValuePair(Of String, Integer) In RunenZaehlung
            DGVRunenCount.Rows.Add(d.Key, d.Value)
            Anzahl = Anzahl + d.Value
        Next
        DGVRunenCount.Sort(Rune, ComponentModel.ListSortDirection.Ascending)
        LStatus.Text = "Status: " & CStr(Anzahl) & " Runen gefunden."
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Cube version of the PGM scan: the same three-channel score and PGMGrenzwert, but without the
    ''' console log.
    ''' </summary>
    Private Sub PGMsauslesenCube(Screenshot As Image)
        Dim TempBitmap As New Bitmap(Screenshot, Screenshot.Size)

        Dim Differenz(3, 24, 24) As Double
        Dim Differenzgesamt As Double = 0.0

        Dim Verschiebungx As Integer
        Verschiebungx = 200 + (TempBitmap.Size.Width - 800) / 2

        Dim Verschiebungy As Integer = 201 + TempBitmap.Size.Height - 600 - (TempBitmap.Size.Width - 800) / 2

        Dim ColorCap, ColorCom As Color

        Dim Grenzwert As Double
        Grenzwert = My.Settings.PGMGrenzwert

        Dim RunenZaehlung As New Dictionary(Of String, Integer)
        Dim Treffer As Integer = 0

        Dim PGMPfad As String = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "PGMs"

        Dim Itemname As String

        LStatus.Text = "Status: PGMs scannen"
        Me.Refresh()

        For Each myr As DataGridViewRow In DGVRunenCount.Rows
            RunenZaehlung.Add(myr.Cells(0).Value, myr.Cells(1).Value)
        Next
        DGVRunenCount.Rows.Clear()

        Dim RunenFolder As New IO.DirectoryInfo(PGMPfad)
        Dim RunenDirectory() As IO.FileInfo = RunenFolder.GetFiles("*.bmp")

        For z As Integer = 0 To 3 'z = Cubereihe
            For x As Integer = 0 To 2 'x = Cubespalte
                LStatus.Text = "Status: Cube Feld: " & CStr(z + 1) & " / " & CStr(x + 1)
                Me.Refresh()
                Dim FileT As IO.FileInfo
                For Each FileT In RunenDirectory
                    Differenzgesamt = 0
                    If FileT.Name.EndsWith(".bmp") = True Then
                        Itemname = FileT.Name.Replace(".bmp", "")

                        Dim CompareImage As Image = Image.FromFile(PGMPfad & System.IO.Path.DirectorySeparatorChar & FileT.Name)
                        Dim CompareBitmap As New Bitmap(CompareImage, CompareImage.Size)
                        CompareImage.Dispose()

                        For y As Integer = 3 To 20 'y
                            For x1 As Integer = 4 To 19 'x
                                ColorCap = CompareBitmap.GetPixel(x1 + 1, y + 1)
                                ColorCom = TempBitmap.GetPixel(x1 + 1 + Verschiebungx + (29 * x), y + 1 + Verschiebungy + (29 * z))
                                ' The same three slices as PGMsauslesenMain are overwritten at
                                ' every pixel, so no values from an earlier template remain in
                                ' them.
                                Differenz(1, x1, y) = Math.Abs(Val(ColorCap.R) - Val(ColorCom.R))
                                Differenz(2, x1, y) = Math.Abs(Val(ColorCap.G) - Val(ColorCom.G))
                                Differenz(3, x1, y) = Math.Abs(Val(ColorCap.B) - Val(ColorCom.B))
                            Next
                        Next
                        CompareBitmap.Dispose()

                        For Each a As Double In Differenz
                            Differenzgesamt = Differenzgesamt + a
                        Next

                        ' Rounds and tests in one step; the score is equal to PGMsauslesenMain's
                        ' DifferenzQuotient.
                        If Math.Round(Differenzgesamt / 765, 4) < Grenzwert Then
                            If RunenZaehlung.ContainsKey(Itemname) Then
                                Dim Zaehlvar As Integer = RunenZaehlung.Item(Itemname)
                                RunenZaehlung.Remove(Itemname)
                                RunenZaehlung.Add(Itemname, Zaehlvar + 1)
                            Else
                                RunenZaehlung.Add(Itemname, 1)
                            End If
                            Treffer = 1
                        End If
                    End If
                    If Treffer <> 0 Then
                        Treffer = 0
                        Exit For
                    End If
                Next
            Next
        Next

        Dim Anzahl As Integer = 0

        For Each d As KeyValuePair(Of String, Integer) In RunenZaehlung
            DGVRunenCount.Rows.Add(d.Key, d.Value)
            Anzahl = Anzahl + d.Value
        Next
        DGVRunenCount.Sort(Rune, ComponentModel.ListSortDirection.Ascending)
        LStatus.Text = "Status: " & CStr(Anzahl) & " PGMs gefunden."
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Activates the first running process whose main window title equals WindowTitle exactly, and
    ''' reports whether one was found.
    ''' </summary>
    Public Function SetFocusWindowFromTitle(ByVal WindowTitle As String) As Boolean
        Dim procArray As Process() = Process.GetProcesses
        Dim p As Process
        Dim IsSet As Boolean = False
        For Each p In procArray
            ' Processes without a main window have an empty title, so they match only an empty
            ' WindowTitle.
            If p.MainWindowTitle = WindowTitle Then
                ' AppActivate is given the title again, not the process, so it activates a window
                ' by that title.
                AppActivate(p.MainWindowTitle)
                IsSet = True
                Exit For
            End If
        Next
        Return (IsSet)
    End Function

    ''' <summary>
    ''' Captures the screen, or only the active window when ActiveWindow is True, by simulating the
    ''' Print Screen key and reading the image back from the clipboard.
    ''' </summary>
    Private Function Screenshot(ByVal ActiveWindow As Boolean) As Image
        Try
            ' The clipboard is cleared first so the wait below cannot return an image that was
            ' already there.
            Clipboard.Clear()
            If ActiveWindow = True Then
                ' Holding Alt while Print Screen is pressed limits the capture to the foreground
                ' window.
                keybd_event(18, 0, 0, 0) 'Alt Down
            End If
            keybd_event(44, 0, 0, 0) 'Print Down
            ' Flag 2 sends the key-up; down and up are sent as a pair so that no key stays held.
            keybd_event(44, 0, 2, 0) 'Print Up
            If ActiveWindow = True Then
                keybd_event(18, 0, 2, 0) 'Alt Up
            End If
            ' Polls the clipboard with DoEvents until an image appears; there is no time limit.
            Do Until Not Clipboard.GetImage Is Nothing
                Application.DoEvents()
            Loop
            Return Clipboard.GetImage
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The Win32 keybd_event function, which injects a key press or release into the input stream.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
#End Region

#Region "Form Buttons"
    ''' <summary>
    ''' Brings the target window forward, captures it, and runs the selected scans on the chest and
    ''' inventory grids.
    ''' </summary>
    Private Sub MainScanButton_Click(sender As Object, e As EventArgs) Handles MainScanButton.Click
        LStatus.Text = "Status: Erstelle Screenshot"
        ' The title must match exactly; otherwise the user is told and nothing is captured.
        If Not SetFocusWindowFromTitle("Diablo II") Then
            MsgBox("D2 Fenster nicht gefunden." & vbNewLine & "Bitte überprüfen, ob D2 gestartet wurde.")
            Exit Sub
        End If
        ' The one-second pause gives the activated window time to come to the foreground before
        ' Alt+Print Screen captures it.
        Threading.Thread.Sleep(1000)
        Dim Bitmap As Image = Screenshot(True)
        ' Focus returns to this form after the capture so the status and grid updates are visible.
        Me.Activate()
        If Bitmap Is Nothing Then
            LStatus.Text = "Status: Screenshot error."
        Else
            ' With both boxes checked, the rune scan runs first, and the PGM scan seeds its tally
            ' from the rune rows.
            If Me.CBRunen.Checked = True Then
                RunenauslesenMain(Bitmap)
            End If
            If Me.CBPGM.Checked = True Then
                PGMsauslesenMain(Bitmap)
            End If
            LStatus.Text = "Status: Scan fertig."
            ' After a main scan the checkboxes are locked, so the set of item kinds in the grid
            ' matches what OKButton_Click will replace.
            Me.CBRunen.Enabled = False
            Me.CBPGM.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same capture sequence as MainScanButton_Click, but scans the 4 by 3 grid and leaves the
    ''' checkboxes enabled.
    ''' </summary>
    Private Sub CubeButton_Click(sender As Object, e As EventArgs) Handles CubeButton.Click
        LStatus.Text = "Status: Erstelle Screenshot"
        If Not SetFocusWindowFromTitle("Diablo II") Then
            MsgBox("D2 Fenster nicht gefunden." & vbNewLine & "Bitte überprüfen, ob D2 gestartet wurde.")
            Exit Sub
        End If
        Threading.Thread.Sleep(1000)
        Dim Bitmap As Image = Screenshot(True)
        Me.Activate()
        If Bitmap Is Nothing Then
            LStatus.Text = "Status: Screenshot error."
        Else
            If Me.CBRunen.Checked = True Then
                RunenauslesenCube(Bitmap)
            End If
            If Me.CBPGM.Checked = True Then
                PGMsauslesenCube(Bitmap)
            End If
            LStatus.Text = "Status: Scan fertig."
        End If
    End Sub

    ''' <summary>
    ''' Stores position and checkbox states without touching clsItem.Items, then closes the form.
    ''' </summary>
    Private Sub CancleButton_Click(sender As Object, e As EventArgs) Handles CancleButton.Click
        My.Settings.RunenScanLocation = Me.Location
        My.Settings.RunenScanCBRunen = Me.CBRunen.Checked
        My.Settings.RunenScanCBPGM = Me.CBPGM.Checked
        Me.Close()
        ' Re-enables CBRunen after Close; CBPGM keeps the state the main scan gave it.
        Me.CBRunen.Enabled = True
    End Sub

    ''' <summary>
    ''' Replaces the selected mule's rune and perfekt items with one clsItem per grid row, then
    ''' persists and reloads through FMain.
    ''' </summary>
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Dim NeuItem As clsItem
        NeuItem = Nothing
        Dim NichtsEntfernt As Boolean = True

        ' A mule name is required because every removal and every new item is keyed to
        ' FMain.CBMuli.Text.
        If FMain.CBMuli.Text = vbNullString Then
            MsgBox("Bitte zuerst einen Muli auswählen/eingeben!")
            Exit Sub
        End If

        ' Removes one matching item per pass and restarts, because of the Exit For after Remove.
        ' It stops only when a full pass removes nothing, so the enumeration never continues over
        ' a changed collection.
        Do
            NichtsEntfernt = True
            For Each LItem As clsItem In clsItem.Items 'Alle Runen und PGM's des ausgewählten Muli löschen
                ' An item is removed when its kind is checked: names ending in "-Rune" for
                ' CBRunen, names starting with "perfekt" for CBPGM, and only when it belongs to
                ' this mule. And does not short-circuit, so every part is evaluated.
                If (Me.CBRunen.Checked And LItem.Name.EndsWith("-Rune") And FMain.CBMuli.Text = LItem.Muli) Or (Me.CBPGM.Checked And LItem.Name.StartsWith("perfekt") And FMain.CBMuli.Text = LItem.Muli) Then
                    clsItem.Items.Remove(LItem)
                    NichtsEntfernt = False
                    Exit For
                End If
            Next

        Loop Until NichtsEntfernt

        ' Each grid row becomes one item whose name is the template name that matched, so the
        ' template file names decide colour and type below.
        For Each myr As DataGridViewRow In DGVRunenCount.Rows
            NeuItem = New clsItem
            NeuItem.Muli = FMain.CBMuli.Text
            NeuItem.Name = myr.Cells(0).Value
            ' Names ending in "-Rune" get colour Orange and type Rune.
            If NeuItem.Name.EndsWith("-Rune") Then
                NeuItem.Color = "Orange"
            End If
            ' Names starting with "perfekt" get colour Weiss and use the full name as their type.
            If NeuItem.Name.StartsWith("perfekt") Then
                NeuItem.Color = "Weiss"
            End If
            If NeuItem.Name.EndsWith("-Rune") Then
                NeuItem.Type = "Rune"
            End If
            If NeuItem.Name.StartsWith("perfekt") Then
                NeuItem.Type = NeuItem.Name
            End If
            NeuItem.Timestamp = Now
            ' The count is stored as a stat string such as "Anzahl=3", not as a separate field.
            NeuItem.Stats.Add("Anzahl=" & myr.Cells(1).Value)
            clsItem.Items.Add(NeuItem)
        Next
        ' The items are written first and the mule's items reloaded afterwards, so FMain shows the
        ' replaced set.
        FMain.WriteItemsToXML()
        FMain.LoadMuliItems()
        CBRunen.Enabled = True
        ' Same settings saved as in CancleButton_Click, so the next Load restores them.
        My.Settings.RunenScanLocation = Me.Location
        My.Settings.RunenScanCBRunen = Me.CBRunen.Checked
        My.Settings.RunenScanCBPGM = Me.CBPGM.Checked
        Me.Close()
    End Sub
#End Region

End Class
