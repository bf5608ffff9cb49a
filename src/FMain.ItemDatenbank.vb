' Loads item records from XML into in-memory lists: user items from an attribute-based file, and
' base items, set/unique items and RW items from text-based XML read from embedded resources or
' from a file beside the executable. The text-based loaders share one pattern: a record's start
' element hands the pending object to its list and opens a fresh one, tag remembers the last
' element name so the text node after it is routed to the right property, and one last hand-off
' after the loop adds the final record. The section loaders only append and never clear their
' lists, so calling one twice adds its records twice.
Imports System.Xml

Partial Public Class FMain
    Inherits Form

    ''' <summary>
    ''' File name looked up in the application's startup directory by LoadSetAndUniqueItemsFromXML.
    ''' </summary>
    Private Const XMlBaseItemFileName As String = "ItemDB.xml"

    ''' <summary>
    ''' Rebuilds clsItem.Items from the file named by XMlFileName, reading attributes only; returns
    ''' without touching the list when the file is absent.
    ''' </summary>
    Public Sub LoadItemsFromXML()
        Dim reader As XmlReader
        Dim it As clsItem = Nothing
        Dim tag As String = Nothing
        ' Highest ID seen in the current ascending run; used to detect where a new run of IDs
        ' begins.
        Dim lastID As Integer = 0

        If IO.File.Exists(XMlFileName) = False Then
            Exit Sub
        End If
        reader = New XmlTextReader(XMlFileName)
        Try
            While reader.Read()
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        tag = reader.Name

                        ' Only elements with attributes carry data here; text nodes and
                        ' attribute-free elements are skipped.
                        If reader.AttributeCount > 0 Then 'Safty if wrong or no XML
                            While reader.MoveToNextAttribute
                                ' tag holds the owning element's name because MoveToNextAttribute
                                ' moves reader.Name onto each attribute in turn.
                                Select Case tag
                                    Case "Item"
                                        Select Case reader.Name
                                            ' An ID attribute both opens a new item and must
                                            ' precede the item's other attributes, since they all
                                            ' write to the item it creates.
                                            Case "ID"
                                                ' A drop in ID clears the list, so only the last
                                                ' ascending run survives: IDs 5, 6, 2, 3 leave items
                                                ' 2 and 3.
                                                If CDbl(reader.Value) < lastID Then
                                                    clsItem.Items.Clear()
                                                    lastID = CInt(reader.Value)
                                                Else
                                                    lastID = CInt(reader.Value)
                                                End If

                                                it = New clsItem(CInt(reader.Value))
                                                clsItem.Items.Add(it)
                                            Case "Muli"
                                                it.Muli = reader.Value
                                            Case "Color"
                                                it.Color = reader.Value
                                            Case "Name"
                                                it.Name = reader.Value
                                            Case "Type"
                                                it.Type = reader.Value
                                            Case "Comment"
                                                it.Comment = reader.Value
                                            Case "Status"
                                                it.Status = reader.Value
                                            Case "Timestamp"
                                                it.Timestamp = CDate(reader.Value)
                                            Case "Value"
                                                ' A Value attribute on the Item element itself and a
                                                ' Value attribute on a Stat element both append to
                                                ' the current item's Stats, in document order.
                                                it.Stats.Add(reader.Value)
                                        End Select
                                    Case "Stat"
                                        Select Case reader.Name
                                            Case "Value"
                                                it.Stats.Add(reader.Value)
                                        End Select
                                End Select
                            End While
                        End If

                End Select
            End While
        Finally
            ' Runs in Finally so the file handle is released even when a conversion such as CInt
            ' or CDate throws partway through.
            reader.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reads base items from the embedded resource named by db, stopping when the set/unique or RW
    ''' section begins.
    ''' </summary>
    Private Sub LoadBaseItemsFromXML(db As String)
        Dim reader As XmlReader
        ' Starts as a placeholder, so text that appears before the first BaseItems element still
        ' has an object to write to.
        Dim it As clsBaseItem = New clsBaseItem()
        Dim tag As String = Nothing

        Try
            reader = New XmlTextReader(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(db))
        Catch ex As Exception
            MessageBox.Show("Resource wasn't found!", "Error")
            Application.Exit()
        End Try
        While reader.Read()

            Select Case reader.NodeType
                Case XmlNodeType.Element
                    Select Case reader.Name
                        Case "BaseItems"
                            ' Hands the finished record to BaseItems before starting the next one;
                            ' a record whose name is still empty is dropped instead.
                            If it.Name <> "" Then
                                BaseItems.Add(it)
                            End If
                            it = New clsBaseItem
                            ' Every base item starts out as Weiss; none of the tags read below
                            ' changes its color.
                            it.Color = "Weiss"
                        Case "SetsAndUniques"
                            ' Either section marker ends the base-item read, so the record in
                            ' progress is not added here but by the check after the loop.
                            Exit While
                        Case "RWs"
                            Exit While
                    End Select
                    ' Set for every element, containers included, so a text node is always
                    ' credited to the most recently opened element.
                    tag = reader.Name
                Case XmlNodeType.Text

                    Select Case tag
                        Case "code"
                            it.Code = reader.Value.Trim
                        Case "gername"
                            it.Name = reader.Value.Trim
                        Case "type"
                            ' Maps a short type code to a category name; several codes share a
                            ' name (for example h2h and h2h2 both give Klaue), and any unlisted
                            ' code becomes Misc.
                            Select Case reader.Value.Trim
                                Case "mace"
                                    it.Category = "Knüppel"
                                Case "hamm"
                                    it.Category = "Hammer"
                                Case "axe"
                                    it.Category = "Axt"
                                Case "taxe"
                                    it.Category = "Wurfaxt"
                                Case "swor"
                                    it.Category = "Schwert"
                                Case "knif"
                                    it.Category = "Dolch"
                                Case "tkni"
                                    it.Category = "Wurfdolch"
                                Case "jave"
                                    it.Category = "Wurfspeer"
                                Case "ajav"
                                    it.Category = "Amazonenwurfspeer"
                                Case "spea"
                                    it.Category = "Speer"
                                Case "aspe"
                                    it.Category = "Amazonenspeer"
                                Case "bow"
                                    it.Category = "Bogen"
                                Case "abow"
                                    it.Category = "Amazonenbogen"
                                Case "staf"
                                    it.Category = "Stab"
                                Case "wand"
                                    it.Category = "Schlagstab"
                                Case "pole"
                                    it.Category = "Stangenwaffe"
                                Case "xbow"
                                    it.Category = "Armbrust"
                                Case "h2h"
                                    it.Category = "Klaue"
                                Case "h2h2"
                                    it.Category = "Klaue"
                                Case "orb"
                                    it.Category = "Orb"
                                Case "phlm"
                                    it.Category = "Barbarenhelm"
                                Case "belt"
                                    it.Category = "Gürtel"
                                Case "glov"
                                    it.Category = "Handschuhe"
                                Case "helm"
                                    it.Category = "Helm"
                                Case "ashd"
                                    it.Category = "Paladinschild"
                                Case "circ"
                                    it.Category = "Reif"
                                Case "tors"
                                    it.Category = "Rüstung"
                                Case "shie"
                                    it.Category = "Schild"
                                Case "head"
                                    it.Category = "Schrumpfkopf"
                                Case "boot"
                                    it.Category = "Stiefel"
                                Case "pelt"
                                    it.Category = "Tierpelz"
                                Case "ring"
                                    it.Category = "Ring"
                                Case "amul"
                                    it.Category = "Amulett"
                                Case "jewl"
                                    it.Category = "Juwel"
                                Case "scha"
                                    it.Category = "Zauber"
                                Case "mcha"
                                    it.Category = "Zauber"
                                Case "lcha"
                                    it.Category = "Zauber"
                                Case Else
                                    it.Category = "Misc"
                            End Select
                        ' Writes the raw text into the same Category property, so whichever of
                        ' type or cathegory appears later in a record decides the final value.
                        Case "cathegory"
                            it.Category = reader.Value.Trim
                        Case "itemsize"
                            ' CInt throws on text that is not numeric, ending the whole load.
                            it.ItemSize = CInt(reader.Value.Trim)
                        Case "stats"
                            Dim Stelle As String()
                            ' Splits on carriage return only and then trims, which also removes a
                            ' following line feed: "+10 Str\r\n+5 Dex" yields "+10 Str" and "+5
                            ' Dex", and blank pieces are skipped.
                            Stelle = reader.Value.Split(ControlChars.Cr)
                            For Each temp As String In Stelle
                                If temp.Trim <> "" Then
                                    it.Stats.Add(temp.Trim)
                                End If
                            Next
                    End Select
            End Select
        End While
        ' Adds the record still pending when the loop ends, whether it ended at a section marker
        ' or at end of input.
        If it.Name <> "" Then
            BaseItems.Add(it)
        End If
        reader.Close()
    End Sub

    ''' <summary>
    ''' Reads set and unique items from the embedded set/unique resource, using Code as the key
    ''' field.
    ''' </summary>
    Private Sub LoadSetAndUniqueItemsFromXMLRessource()
        Dim reader As XmlReader
        Dim it As clsSetAndUniqueItem = New clsSetAndUniqueItem()
        Dim tag As String = Nothing
        ' Stays False until the first SetsAndUniques element, so any text before that section,
        ' such as base-item data, is ignored.
        Dim valid As Boolean = False

        Try
            reader = New XmlTextReader(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("D2RItemReader.ItemDB-SaU.xml"))
        Catch ex As Exception
            MessageBox.Show("Resource wasn't found!", "Error")
            Application.Exit()
        End Try
        While reader.Read()
            Select Case reader.NodeType
                Case XmlNodeType.Element
                    Select Case reader.Name
                        ' Each SetsAndUniques element opens one record, flushing the previous
                        ' record if it has a name.
                        Case "SetsAndUniques"
                            If it.Name <> "" Then
                                SetAndUniqueItems.Add(it)
                            End If
                            it = New clsSetAndUniqueItem
                            valid = True
                        Case "RWs"
                            Exit While
                    End Select
                    tag = reader.Name
                Case XmlNodeType.Text
                    If valid = True Then
                        Select Case tag
                            Case "ID"
                                it.Code = reader.Value.Trim
                            Case "gerName"
                                it.Name = reader.Value.Trim
                            Case "color"
                                ' Only unique and set change the color; any other value leaves
                                ' Color as the object's default.
                                Select Case reader.Value.Trim
                                    Case "unique"
                                        it.Color = "Gold"
                                    Case "set"
                                        it.Color = "Grün"
                                End Select
                            Case "BaseItemId"
                                it.BaseItemID = reader.Value.Trim
                            Case "Setname"
                                it.Setname = reader.Value.Trim
                            ' Stats and Affixstring text both go into the same Stats list, split
                            ' line by line as in the base-item loader, in the order they appear in
                            ' the record.
                            Case "Stats"
                                Dim Stelle As String()
                                Stelle = reader.Value.Split(ControlChars.Cr)
                                For Each temp As String In Stelle
                                    If temp.Trim <> "" Then
                                        it.Stats.Add(temp.Trim)
                                    End If
                                Next
                            Case "Affixstring"
                                Dim stellen() As String
                                stellen = reader.Value.Split(ControlChars.Cr)
                                For Each tmp As String In stellen
                                    If tmp.Trim <> "" Then
                                        it.Stats.Add(tmp.Trim)
                                    End If
                                Next
                        End Select

                    End If
            End Select
        End While
        If it.Name <> "" Then
            SetAndUniqueItems.Add(it)
        End If
        reader.Close()
    End Sub
    ''' <summary>
    ''' Same section walk as the resource version, but it reads ItemDB.xml from the startup
    ''' directory, stores the ID text in ID rather than Code, and takes its stat lines from
    ''' ItemInfo; it returns quietly when the file is absent.
    ''' </summary>
    Private Sub LoadSetAndUniqueItemsFromXML()
        Dim reader As XmlReader
        Dim it As clsSetAndUniqueItem = New clsSetAndUniqueItem()
        Dim tag As String = Nothing
        Dim valid As Boolean = False

        If IO.File.Exists(Application.StartupPath & IO.Path.DirectorySeparatorChar & XMlBaseItemFileName) = False Then
            Exit Sub
        End If
        reader = New XmlTextReader(Application.StartupPath & IO.Path.DirectorySeparatorChar & XMlBaseItemFileName)
        While reader.Read()
            Select Case reader.NodeType
                Case XmlNodeType.Element
                    Select Case reader.Name
                        Case "SetsAndUniques"
                            If it.Name <> "" Then
                                SetAndUniqueItems.Add(it)
                            End If
                            it = New clsSetAndUniqueItem
                            valid = True
                        Case "RWs"
                            ' The RW section ends the read; the pending record is flushed after
                            ' the loop.
                            Exit While
                    End Select
                    tag = reader.Name
                Case XmlNodeType.Text
                    If valid = True Then
                        Select Case tag
                            Case "ID"
                                it.ID = reader.Value.Trim
                            Case "gerName"
                                it.Name = reader.Value.Trim
                            Case "color"
                                Select Case reader.Value.Trim
                                    Case "unique"
                                        it.Color = "Gold"
                                    Case "set"
                                        it.Color = "Grün"
                                End Select
                            ' The tag match is case-sensitive, so this expects BaseItemID, while
                            ' the resource loader expects BaseItemId.
                            Case "BaseItemID"
                                it.BaseItemID = reader.Value.Trim
                            Case "Setname"
                                it.Setname = reader.Value.Trim
                            Case "ItemInfo"
                                Dim Stelle As String()
                                Stelle = reader.Value.Split(ControlChars.Cr)
                                For Each temp As String In Stelle
                                    If temp.Trim <> "" Then
                                        it.Stats.Add(temp.Trim)
                                    End If
                                Next
                        End Select

                    End If
            End Select
        End While
        If it.Name <> "" Then
            SetAndUniqueItems.Add(it)
        End If
        reader.Close()
    End Sub

    ''' <summary>
    ''' Reads RW items from the embedded RW resource through to the end of the document, since no
    ''' element here ends the loop early.
    ''' </summary>
    Private Sub LoadRWItemsFromXML()
        Dim reader As XmlReader
        Dim it As clsRWItem = New clsRWItem()
        Dim tag As String = Nothing
        Dim valid As Boolean = False

        Try
            reader = New XmlTextReader(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("D2RItemReader.ItemDB-RW.xml"))
        Catch ex As Exception
            MessageBox.Show("Resource wasn't found!", "Error")
            Application.Exit()

        End Try
        While reader.Read()
            Select Case reader.NodeType
                Case XmlNodeType.Element
                    Select Case reader.Name
                        ' Each RWs element both enables text handling and opens a new record,
                        ' handing the previous named record to RWItems.
                        Case "RWs"
                            If it.Name <> "" Then
                                RWItems.Add(it)
                            End If
                            it = New clsRWItem
                            valid = True
                    End Select
                    tag = reader.Name
                Case XmlNodeType.Text
                    If valid = True Then
                        Select Case tag
                            Case "ID"
                                it.Code = reader.Value.Trim
                            Case "gerName"
                                it.Name = reader.Value.Trim
                            Case "color"
                                ' The color text is stored as written, without the value mapping
                                ' the set/unique loaders use.
                                it.Color = reader.Value.Trim
                            Case "Runes"
                                ' The rune text is wrapped in single quotes and stored as one
                                ' Stats entry, placed among the affix lines according to its
                                ' position in the record.
                                it.Stats.Add("'" & reader.Value.Trim & "'")
                            Case "Affixstring"
                                Dim Stellen() As String
                                Stellen = reader.Value.Split(ControlChars.Cr)
                                For Each temp As String In Stellen
                                    If temp.Trim <> "" Then
                                        it.Stats.Add(temp.Trim)
                                    End If
                                Next
                        End Select

                    End If
            End Select
        End While
        ' Adds the final record, which no further RWs element would otherwise flush.
        If it.Name <> "" Then
            RWItems.Add(it)
        End If
        reader.Close()
    End Sub

End Class
