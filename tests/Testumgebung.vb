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
End Module
