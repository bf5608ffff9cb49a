''' <summary>
''' Checks that the main window, started once through Hauptfenster, loads its data files: base
''' items, set and unique items, runewords, item statuses, PvP breakpoints, messages and the status
''' choices, whose first entry is empty. It then switches the muli box to MuliB and back to MuliA,
''' after which the item grid must list only Nagelring, MuliA's one item.
''' </summary>
Public Class StartTest

    <Fact>
    Public Sub HauptfensterLaedtDatenUndListetMulis()
        Dim F As FMain = Hauptfenster()

        Assert.Contains(F.BaseItems, Function(B) B.Name = "Ring" AndAlso B.ID = "rin")
        Assert.Contains(F.BaseItems, Function(B) B.Name = "El-Rune")
        Assert.Contains(F.SetAndUniqueItems, Function(S) S.Name = "Nagelring" AndAlso S.BaseItemID = "rin" AndAlso S.Color = "Gold")
        Assert.Contains(F.RWItems, Function(R) R.Name = "Einsicht")
        Assert.Equal({"Verkäuflich_0", "Tausch_0", "Reserviert_1", "Verkauft_1", "Eigenbedarf_1"}, F.ItemStatus)
        Assert.Equal({"9", "18", "30", "49"}, F.LLPvPBreakpoints)
        Assert.Contains(F.RMSGs, Function(R) R.Ueberschrift = "Höllenfeuerfackel - Amazone")
        Assert.Equal({"", "Verkäuflich", "Tausch", "Reserviert", "Verkauft", "Eigenbedarf"}, F.CBStatus.Items.Cast(Of String))

        Assert.Contains("MuliA", F.CBMuli.Items.Cast(Of String))
        Assert.Contains("MuliB", F.CBMuli.Items.Cast(Of String))
        F.CBMuli.Text = "MuliB"
        F.CBMuli.Text = "MuliA"
        Assert.Equal({"Nagelring"}, F.DGVMuli_Items.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("Name").Value)))
    End Sub
End Class
