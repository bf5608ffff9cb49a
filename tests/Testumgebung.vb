Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Startet das Hauptfenster einmal so, wie das Programm es tut (Standardinstanz FMain), mit einer
''' Itemdatei aus zwei Mulis.
''' </summary>
Module Testumgebung

    Public ReadOnly Itemdatei As String = IO.Path.Combine(IO.Path.GetTempPath(), "D2RItemReaderTest-" & Process.GetCurrentProcess().Id & ".xml")

    ''' <summary>
    ''' Unter dem Testhost ist Application.StartupPath dessen Ordner: Mono leitet ihn aus dem ersten
    ''' Argument des Prozesses ab. Das zeigt hier auf das Programm im Ausgabeordner der Tests, damit
    ''' es seine Dateien neben sich findet wie beim echten Start.
    ''' </summary>
    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(argc As Integer, argv() As String) As Integer
    End Function

    Public Function Hauptfenster() As FMain
        If Not My.Forms.FMain.Visible Then
            mono_runtime_set_main_args(1, {IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "D2RItemReader.exe")})
            IO.File.WriteAllText(Itemdatei,
                "<?xml version=""1.0"" encoding=""utf-8""?><Items>" &
                "<Item ID=""1"" Muli=""MuliA"" Color=""Gold"" Name=""Nagelring"" Type=""Ring"" Comment="""" Status="""" Timestamp=""2026-01-01T10:00:00""><Stats><Stat Value=""+60 zu Angriffswert"" /></Stats></Item>" &
                "<Item ID=""2"" Muli=""MuliB"" Color=""Weiss"" Name=""El-Rune"" Type=""El-Rune"" Comment="""" Status="""" Timestamp=""2026-01-01T10:00:00""><Stats><Stat Value=""Anzahl=3"" /></Stats></Item>" &
                "</Items>")
            ' Wie bei einem Benutzer, der das Programm schon gestartet hat: Upgrade liefe sonst beim
            ' ersten Laden und nähme die Itemdatei wieder zurück.
            My.MySettings.Default.Upgraded = True
            My.MySettings.Default.MuliXMLDatei = Itemdatei
            My.Forms.FMain.Show()
        End If
        Return My.Forms.FMain
    End Function

    ''' <summary>
    ''' Ruft eine private Methode des Programms auf, wie ein Klick oder der Timer sie aufruft.
    ''' </summary>
    Public Function Aufrufen(Ziel As Object, Methode As String, ParamArray Argumente() As Object) As Object
        Return Ziel.GetType().GetMethod(Methode, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Ziel, Argumente)
    End Function

    ''' <summary>
    ''' Ruft Aktion auf und gibt das oberste Fenster, das dabei aufgeht (ein modaler Dialog oder eine
    ''' MsgBox), an Antwort, die es schließt. Ein Timer sieht in der Nachrichtenschleife des Dialogs
    ''' danach.
    ''' </summary>
    Public Sub MitDialog(Aktion As Action, Antwort As Action(Of Form))
        Dim Vorher As Form() = Application.OpenForms.Cast(Of Form).ToArray()
        Dim Uhr As New Timer With {.Interval = 20}
        AddHandler Uhr.Tick, Sub()
                                 Dim Neu As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(D) D.Visible AndAlso Not Vorher.Contains(D))
                                 If Neu IsNot Nothing Then
                                     Uhr.Stop()
                                     Antwort(Neu)
                                 End If
                             End Sub
        Uhr.Start()
        Try
            Aktion()
        Finally
            Uhr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Ein Item mit der nächsten freien ID, in clsItem.Items aufgenommen; der Test nimmt es wieder
    ''' heraus.
    ''' </summary>
    Public Function ItemDazu(Muli As String, Name As String, Typ As String, Farbe As String, ParamArray Stats() As String) As clsItem
        Dim Item As New clsItem With {.Muli = Muli, .Name = Name, .Type = Typ, .Color = Farbe, .Comment = "", .Status = ""}
        Item.Stats.AddRange(Stats)
        clsItem.Items.Add(Item)
        Return Item
    End Function

    ''' <summary>
    ''' Die Zeilen eines Rasters, die Zellen je Zeile mit "/" verbunden.
    ''' </summary>
    Public Function Zeilen(DGV As DataGridView) As String()
        Return DGV.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) String.Join("/", R.Cells.Cast(Of DataGridViewCell).Select(Function(C) CStr(C.Value)))).ToArray()
    End Function

    ''' <summary>
    ''' Klickt im Dialog die Schaltfläche mit der Aufschrift Knopf.
    ''' </summary>
    Public Sub Klicke(Dialog As Form, Knopf As String)
        Dialog.Controls.OfType(Of Button)().First(Function(B) B.Text = Knopf).PerformClick()
    End Sub

    ''' <summary>
    ''' Ruft Aktion auf, beantwortet ihre MsgBox mit Knopf und gibt deren Text zurück (Nothing, wenn
    ''' keine aufging). Monos MsgBox hält den Text im Feld msgbox_text.
    ''' </summary>
    Public Function MitMeldung(Aktion As Action, Knopf As String) As String
        Dim Meldung As String = Nothing
        MitDialog(Aktion, Sub(D)
                              Meldung = D.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(D)
                              Klicke(D, Knopf)
                          End Sub)
        Return Meldung
    End Function
End Module
