' Tests Form1's node specifications from workbook to spec grid, each in its own temp folder. Each
' test builds a node workbook as a small .xlsx and converts it with an m_gsu_* handler into
' numbered .gsu files. Where a test needs it, it then opens a node type's panel, fills the node
' table with AddNode and counts materials into DBGrid1. Private fields are read and set by
' reflection through Field, and handlers are invoked by name with Handler. Replies to the
' program's message boxes are queued with Ui.Answer before the call that asks. A panel's menu can
' list nodes only after its workbook has been converted into the folder the constructor hands to
' stempdir_.
Imports System.Collections.Generic
Imports System.IO.Compression
Imports System.Linq
Imports System.Reflection

''' <summary>
''' Node specifications: the user's node workbook is converted to .gsu files (m_gsu_*), a node-type
''' menu opens the nodes panel (make_sp), the panel's buttons count the nodes' materials into the
''' spec grid (podch), and node rows and parameters go through the .spc file.
''' </summary>
Public Class NodesTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so the Guid gives every test an empty folder of
    ''' its own. The trailing "/" is needed because both this class and the program join names
    ''' straight onto the folder.
    ''' </summary>
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "spec_nodes_" & Guid.NewGuid().ToString("N")) & "/"

    Public Sub New()
        IO.Directory.CreateDirectory(dir)
        ' From here on the program reads and writes its workbooks, .gsu files and settings in this
        ' folder.
        Ui.Run(Sub() Spec.Module1.stempdir_ = dir)
        ' Cleared so that the asserts on Ui.Seen see only the messages shown during this test.
        Ui.Seen.Clear()
    End Sub

    ''' <summary>Settings sheets, then two nodes: N1 (per metre) and N2 (per piece).</summary>
    Private Sub NodeWorkbook(ByVal name As String, Optional ByVal node1 As String = "N1")
        ' Node sheets hold the code in B1 and the unit in C1. Material rows start at row 5: A
        ' code, B standard, C name, D count and E unit mass. P names a parameter from "Параметры"
        ' that multiplies the count. AI1000 marks the far corner of the settings sheet.
        MakeXlsx(dir & name,
                 {"Настройки", "A1=x", "AI1000=#7"},
                 {"Параметры", "A1=k", "A2=L", "B1=#1.5", "B2=#2"},
                 {node1, "B1=Узел 1", "C1=м", "A5=С-1", "B5=ГОСТ 1", "C5=Саморез ""5""", "D5=#4", "E5=#0.01", "P5=k", "C6=Лента", "D6=#1", "P6=L"},
                 {"N2", "B1=Узел 2", "C1=шт", "A5=С-1", "B5=ГОСТ 1", "C5=Саморез ""5""", "D5=#3", "E5=#0.01"})
    End Sub

    Private Function Lines(ByVal file As String) As String()
        Return IO.File.ReadAllLines(dir & file)
    End Function

    <Fact>
    Public Sub ConversionWritesTheNodeListAndOneFilePerSheet()
        NodeWorkbook("gipro_uzel_panel_gorizont_user.xlsx")
        Ui.Run(Sub()
                   Dim f As New Spec.Form1()
                   Ui.Answer("Yes")
                   Handler(f, "m_gsu_Click")
               End Sub)
        ' The node list gives the count, then "code,unit,name" for each node sheet. The _1 and _2
        ' files hold the settings and parameter sheets, so node files start at _3.
        Assert.Equal({"2", """N1,м,Узел 1""", """N2,шт,Узел 2"""}, Lines("gipro_uzel_panel_gorizont_user_u.gsu"))
        ' 35000 = 35 columns (A to AI) × 1000 rows, written column by column, so AI1000 lands on
        ' the last index, 34999.
        Assert.Equal(35000, Lines("gipro_uzel_panel_gorizont_user_1.gsu").Length)
        Assert.Equal("""7""", Lines("gipro_uzel_panel_gorizont_user_1.gsu")(34999))
        Dim s2 = Lines("gipro_uzel_panel_gorizont_user_2.gsu")
        ' 628 = 2 columns × 314 rows, so B1 starts at index 314.
        Assert.Equal(628, s2.Length)
        Assert.Equal({"""k""", """1.5"""}, {s2(0), s2(314)})
        Dim n1 = Lines("gipro_uzel_panel_gorizont_user_3.gsu")
        ' 1632 = 16 columns (A to P) × 102 rows, so C5 sits at 2 × 102 + 4 = 208.
        Assert.Equal(1632, n1.Length)
        ' Column C row 5: a double quote in a cell becomes an apostrophe.
        Assert.Equal("""Саморез '5'""", n1(204 + 4))
        Assert.Contains(Ui.Seen, Function(s) s.Contains("Конвертация выполнена успешно."))
    End Sub

    <Fact>
    Public Sub ConversionStopsAtACommaInANodeName()
        ' The node list joins code, unit and name with commas, so a comma inside the code is
        ' refused.
        NodeWorkbook("gipro_uzel_panel_vertikal_user.xlsx", "N,1")
        Ui.Run(Sub()
                   Ui.Answer("Yes")
                   Handler(New Spec.Form1(), "m_gsu_upv_Click")
               End Sub)
        Assert.Contains(Ui.Seen, Function(s) s.Contains("не должно быть запятых, узел - N,1"))
        ' The conversion stops before it writes the first node file.
        Assert.False(IO.File.Exists(dir & "gipro_uzel_panel_vertikal_user_3.gsu"))
    End Sub

    <Fact>
    Public Sub ConversionOfAMissingWorkbookShowsTheOpenError()
        Ui.Run(Sub()
                   Ui.Answer("Yes")
                   Handler(New Spec.Form1(), "m_gsu_ukr_Click")
               End Sub)
        ' The fresh folder holds no roofing workbook, so opening it fails and no node list is
        ' written.
        Assert.Contains(Ui.Seen, Function(s) s.StartsWith("Ошибка открытия файла gipro_uzel_krovlya_rulon_user.xlsx."))
        Assert.False(IO.File.Exists(dir & "gipro_uzel_krovlya_rulon_user_u.gsu"))
    End Sub

    ''' <summary>Converts the node workbook for node type code (menu m_gsu_...) and opens its panel.</summary>
    Private Function Panel(ByVal f As Spec.Form1, ByVal file As String, ByVal gsu As String, ByVal menu As String) As Spec.Form1
        NodeWorkbook(file)
        Ui.Answer("Yes")
        ' The conversion must come first: the menu handler loads the _u list and the parameters
        ' from the files it writes.
        Handler(f, gsu)
        Handler(f, menu)
        Return f
    End Function

    <Fact>
    Public Sub NodeMenuLoadsTheNodeListAndTheTypesParameters()
        Ui.Run(Sub()
                   Dim f As New Spec.Form1()
                   ' Element 2 feeds m_p2, the second parameter L, and overrides the workbook's 2.
                   CType(Field(f, "spar_upg"), String())(2) = "3"
                   Panel(f, "gipro_uzel_panel_gorizont_user.xlsx", "m_gsu_Click", "m_upg_Click")
                   Assert.Equal({"N1,м,Узел 1", "N2,шт,Узел 2"}, f.ListBox1.Items.Cast(Of String)().ToArray())
                   ' The default from the workbook, and over it the value the user set.
                   Assert.Equal("1.5 - [ k ]", f.m_p1.Text)
                   Assert.Equal("3 - [ L ]", f.m_p2.Text)
                   Assert.True(f.m_param.Enabled)
                   Assert.StartsWith("Спецификация на узлы - ", f.Frame2.Text)
               End Sub)
    End Sub

    ''' <summary>Adds list item i of the panel to the node table with the quantity q.</summary>
    Private Sub AddNode(ByVal f As Spec.Form1, ByVal i As Integer, ByVal q As String)
        f.ListBox1.SelectedIndex = i
        Handler(f, "Button4_Click")
        ' The added node is the table's last row, and column 2 holds its quantity.
        f.dgv_upg(2, f.dgv_upg.RowCount - 1).Value = q
    End Sub

    Private Function Grid(ByVal f As Spec.Form1) As String()
        ' Reads every row but the last, joining the first six columns with "|"; appending "" turns
        ' Nothing into an empty string.
        Return Enumerable.Range(0, f.DBGrid1.RowCount - 1).Select(Function(r) String.Join("|", Enumerable.Range(0, 6).Select(Function(c) f.DBGrid1(c, r).Value & ""))).ToArray()
    End Function

    <Fact>
    Public Sub CountAllNodesAddsUpEqualMaterials()
        Ui.Run(Sub()
                   Dim f = Panel(New Spec.Form1(), "gipro_uzel_panel_gorizont_user.xlsx", "m_gsu_Click", "m_upg_Click")
                   AddNode(f, 0, "10")
                   AddNode(f, 1, "2")
                   Handler(f, "Button6_Click")
                   ' N1: 4 × k (1.5) × 10 = 60 and 1 × L (2) × 10 = 20; N2: 3 × 2 = 6, added to the first.
                   Assert.Equal({"С-1|ГОСТ 1|Саморез '5'|66|0.01|", "||Лента|20||"}, Grid(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub CountByNodesListsEachNodeUnderItsName()
        Ui.Run(Sub()
                   Dim f = Panel(New Spec.Form1(), "gipro_uzel_panel_gorizont_user.xlsx", "m_gsu_Click", "m_upg_Click")
                   AddNode(f, 1, "2")
                   AddNode(f, 0, "1")
                   Handler(f, "Button5_Click")
                   ' Blocks follow the node table's order. Each header starts with ">" and puts
                   ' the code, name, quantity and unit in column C. N2 × 2 gives 3 × 2 = 6, N1 × 1
                   ' m gives 4 × 1.5 = 6, and Лента gives 1 × 2 = 2.
                   Assert.Equal({">||N2 Узел 2 - 2 шт|||", "С-1|ГОСТ 1|Саморез '5'|6|0.01|",
                                 ">||N1 Узел 1 - 1 м|||", "С-1|ГОСТ 1|Саморез '5'|6|0.01|", "||Лента|2||"}, Grid(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub CountByTypesListsEachTypeUnderItsMenu()
        Ui.Run(Sub()
                   Dim f = Panel(New Spec.Form1(), "gipro_uzel_panel_gorizont_user.xlsx", "m_gsu_Click", "m_upg_Click")
                   AddNode(f, 1, "1")
                   ' The second panel opens on the same form, and both types are counted under
                   ' their own menu's header: the horizontal N2 gives 3 × 1 = 3 and the vertical
                   ' N2 gives 3 × 2 = 6.
                   Panel(f, "gipro_uzel_panel_vertikal_user.xlsx", "m_gsu_upv_Click", "m_upv_Click")
                   AddNode(f, 1, "2")
                   Handler(f, "Button7_Click")
                   Assert.Equal({">||" & f.m_upg.Text & "|||", "С-1|ГОСТ 1|Саморез '5'|3|0.01|",
                                 ">||" & f.m_upv.Text & "|||", "С-1|ГОСТ 1|Саморез '5'|6|0.01|"}, Grid(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub SpcFileKeepsNodeRowsAndParameters()
        Dim spc = dir & "a.spc"
        Ui.Run(Sub()
                   Dim f = Panel(New Spec.Form1(), "gipro_uzel_panel_gorizont_user.xlsx", "m_gsu_Click", "m_upg_Click")
                   AddNode(f, 0, "10")
                   ' A cell the user typed in and cleared holds DBNull.
                   f.dgv_upg(3, 0).Value = DBNull.Value
                   ' The answer is typed with a decimal comma, and it reads back below as 2.5.
                   Ui.Answer("2,5")
                   Handler(f, "m_p1_Click")
                   Field(f, "sf") = spc
                   ' Saves the node table and parameters to the .spc path held in sf.
                   Handler(f, "ToolStripButton5_Click")

                   Dim g As New Spec.Form1()
                   Field(g, "s_sf") = spc
                   Ui.Answer("No")
                   Handler(g, "of1_Click")
                   ' Column 5 comes back as the type УПГ, and the cleared DBNull cell comes back
                   ' empty.
                   Assert.Equal("N1|м|10|||УПГ", String.Join("|", Enumerable.Range(0, 6).Select(Function(c) g.dgv_upg(c, 0).Value & "")))
                   Assert.Equal(Drawing.Color.Orange.ToArgb(), g.dgv_upg(0, 0).Style.BackColor.ToArgb())
                   ' The loaded parameter overrides the workbook's 1.5 once the menu reloads the
                   ' panel.
                   Handler(g, "m_upg_Click")
                   Assert.Equal("2.5 - [ k ]", g.m_p1.Text)
               End Sub)
    End Sub

    Private Shared Property Field(ByVal f As Object, ByVal name As String) As Object
        Get
            ' GetField returns Nothing for a public, shared or missing name, so such a name ends
            ' in a NullReferenceException.
            Return f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        End Get
        Set(value As Object)
            f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, value)
        End Set
    End Property

    ''' <summary>Writes a small .xlsx file: each sheet is its name, then cells as "B1=text" or "D5=#number".</summary>
    Private Shared Sub MakeXlsx(ByVal path As String, ByVal ParamArray sheets As String()())
        Dim ns = "xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships"""
        Dim rel = "http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
        ' The archive owns the file stream and closes it when disposed.
        Using z As New ZipArchive(IO.File.Create(path), ZipArchiveMode.Create)
            Dim put = Sub(n As String, x As String)
                          ' In Create mode only one entry may be open at a time, so each writer is
                          ' closed before the next entry is made.
                          Using w As New IO.StreamWriter(z.CreateEntry(n).Open())
                              w.Write(x)
                          End Using
                      End Sub
            Dim wb = "", rels = ""
            For i = 1 To sheets.Length
                wb &= "<sheet name=""" & Security.SecurityElement.Escape(sheets(i - 1)(0)) & """ sheetId=""" & i & """ r:id=""rId" & i & """/>"
                rels &= "<Relationship Id=""rId" & i & """ Type=""" & rel & "worksheet"" Target=""worksheets/sheet" & i & ".xml""/>"
                Dim rows As New SortedDictionary(Of Integer, String)
                For Each c In sheets(i - 1).Skip(1)
                    ' Everything after the first "=" is the value, so a value may itself contain
                    ' "=".
                    Dim a = c.Split("="c)(0), v = c.Substring(a.Length + 1)
                    ' Trimming the upper-case column letters leaves the row number, e.g. "AI1000"
                    ' gives 1000.
                    Dim r = CInt(a.TrimStart("ABCDEFGHIJKLMNOPQRSTUVWXYZ".ToCharArray()))
                    ' Cells are appended in the order given, so a row's cells must be listed in
                    ' column order. "#" values become numbers, and all other values become escaped
                    ' inline strings.
                    rows(r) = If(rows.ContainsKey(r), rows(r), "") & "<c r=""" & a & """" &
                              If(v.StartsWith("#"), "><v>" & v.Substring(1) & "</v>", " t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(v) & "</t></is>") & "</c>"
                Next
                ' The SortedDictionary writes rows in ascending order whatever order the cells
                ' came in.
                put("xl/worksheets/sheet" & i & ".xml", "<worksheet " & ns & "><sheetData>" & String.Concat(rows.Select(Function(p) "<row r=""" & p.Key & """>" & p.Value & "</row>")) & "</sheetData></worksheet>")
            Next
            ' The content types, root relationship, workbook and workbook relationships complete
            ' the minimal package, and rIdN links sheet N to worksheets/sheetN.xml.
            put("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/></Types>")
            put("_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & rel & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
            put("xl/workbook.xml", "<workbook " & ns & "><sheets>" & wb & "</sheets></workbook>")
            put("xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" & rels & "</Relationships>")
        End Using
    End Sub
End Class
