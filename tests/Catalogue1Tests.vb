' Drives Form1's private catalogue routines directly by reflection. Open clicks a toolbar button
' to load a catalogue into DBGrid2 and resets Combo2 and DBGrid2_Col. Fill then appends rows to
' that loaded DataTable, selects one, clears Text1, queues the prompt answers, invokes the routine
' and reads back Text1(1) to Text1(5). Every test works on the one shared Form1 instance, so Open
' must run before Fill in each test, and Grade, where used, runs between them. Wire adds a timer
' that operates Form8 while prov runs.
Imports System.Linq
Imports System.Reflection

''' <summary>
''' Catalogue routines of Form1.21.vb and the wire dialog Form8: each test opens the catalogue with
''' its toolbar button (table from data.mdb, Frame2 caption, Frame5, ibut), adds catalogue rows,
''' answers the prompts and reads what the routine staged in Text1(1) to Text1(5) (standard, name,
''' quantity, unit mass, total mass).
''' </summary>
Public Class Catalogue1Tests
    ''' <summary>
    ''' Form1's catalogue routines and the fields DBGrid2_Col and DBGrid2_row are private instance
    ''' members, so both GetField and GetMethod need these flags.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Clicks toolbar button n. DBGrid2_Col keeps a column of an earlier catalogue, as it
    ''' does in use.</summary>
    Private Shared Sub Open(ByVal n As Integer)
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   Toolbar(n)
                   ' Combo2 is disabled here and enabled again only by Grade, so a steel grade
                   ' left by an earlier test on the shared form cannot turn a later test's name
                   ' into the fraction form.
                   f.Combo2.Enabled = False
                   ' The value is boxed as a Short because the field is one; FieldInfo.SetValue
                   ' throws ArgumentException for a boxed Integer rather than converting it.
                   GetType(Spec.Form1).GetField("DBGrid2_Col", Flags).SetValue(f, CShort(9))
               End Sub)
    End Sub

    ''' <summary>Adds the rows to the loaded catalogue, makes row k current, runs the routine and
    ''' returns Text1(1) to Text1(5), numbers with a decimal point.</summary>
    Private Shared Function Fill(ByVal routine As String, ByVal rows As Object()(), ByVal k As Integer, ByVal ParamArray answers As String()) As String()
        Dim r As String() = Nothing
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   ' The cast needs the DataTable that the toolbar button of Open bound to
                   ' DBGrid2, so Fill fails if Open was not called first in the same test.
                   Dim dt = CType(f.DBGrid2.DataSource, DataTable)
                   For Each row In rows
                       dt.Rows.Add(row)
                   Next
                   f.DBGrid2.DataSource = Nothing
                   f.DBGrid2.DataSource = dt
                   f.DBGrid2.CurrentCell = f.DBGrid2(0, k)
                   ' Both the grid's current cell and the form's own DBGrid2_row are set to k, so
                   ' the routine sees row k whichever of the two it reads.
                   GetType(Spec.Form1).GetField("DBGrid2_row", Flags).SetValue(f, CShort(k))
                   ' Emptying Text1 first keeps values from an earlier test out of the result, so
                   ' a routine that stages nothing gives five empty strings, as
                   ' CancelledUnitsStageNothing expects.
                   For i = 0 To 5
                       f.Text1(i).Text = ""
                   Next
                   Ui.Answer(answers)
                   ' The routines take no arguments, hence Nothing; a misspelt routine name makes
                   ' GetMethod return Nothing and the Invoke call throw NullReferenceException.
                   GetType(Spec.Form1).GetMethod(routine, Flags).Invoke(f, Nothing)
                   ' Only the quantity and the masses (indexes 3 to 5) get a decimal point;
                   ' standard and name keep their commas. For example, "90,5" becomes "90.5" under
                   ' a decimal-comma culture.
                   r = Enumerable.Range(1, 5).Select(Function(i) If(i < 3, f.Text1(i).Text, f.Text1(i).Text.Replace(",", "."))).ToArray()
               End Sub)
        Return r
    End Function

    Private Shared Function One(ByVal routine As String, ByVal row As Object(), ByVal ParamArray answers As String()) As String()
        Return Fill(routine, {row}, 0, answers)
    End Function

    ''' <summary>Sets Combo2 as the steel grade of the fraction form.</summary>
    Private Shared Sub Grade(ByVal text As String)
        Ui.Run(Sub()
                   Spec.My.MyProject.Forms.Form1.Combo2.Enabled = True
                   Spec.My.MyProject.Forms.Form1.Combo2.Text = text
               End Sub)
    End Sub

    <Fact>
    Public Sub EqualAngleInPieces()
        Open(18)
        ' 6000 mm at 3.77 kg/m gives 3.77 × 6 = 22.62 kg a piece, and 4 pieces give 90.48, shown
        ' as 90.5.
        Assert.Equal({"ГОСТ 8509-93", "Уголок 50x5  l=6000", "4", "22.62", "90.5"}, One("ugol1", {50, 5, 3.77}, "No", "6000", "4"))
    End Sub

    <Fact>
    Public Sub ProfileWithSteelGradeTakesTheFractionFormAndEmptiesTheStandard()
        Open(18)
        Grade("С245")
        ' "Yes" counts in metres: 12 m × 3.77 = 45.24, shown as 45.2. The standard moves into the
        ' fraction, so Text1(1) stays empty.
        Assert.Equal({"", "Уголок (50x5 ГОСТ 8509-93/ С245), м", "12.0", "3.77", "45.2"}, One("ugol1", {50, 5, 3.77}, "Yes", "12"))
    End Sub

    <Fact>
    Public Sub CancelledUnitsStageNothing()
        Open(18)
        Assert.Equal({"", "", "", "", ""}, One("ugol1", {50, 5, 3.77}, "Cancel"))
    End Sub

    <Fact>
    Public Sub FirstRowsOfTheSheetTableAreStripWithTheWidthAsked()
        Open(22)
        ' Answers are width 40, pieces, 6000 mm and 2 pieces. A 4x40 strip is 0.004 × 0.04 × 7850
        ' = 1.256 kg/m, so 7.536 ≈ 7.54 a piece and 15.07 ≈ 15.1 in all.
        Assert.Equal({"ГОСТ 103-2006", "Полоса 4x40  l=6000", "2", "7.54", "15.1"}, One("list", {4, 200, 6000, "103-2006"}, "40", "No", "6000", "2"))
    End Sub

    <Fact>
    Public Sub SheetInPiecesWeighsItsArea()
        Open(22)
        ' 26 identical rows let k = 25 fall past the first rows, which the previous test shows are
        ' taken as strip. The sheet is 1.5 × 6 = 9 m² at 78.5 kg/m² = 706.5 kg, and 3 sheets weigh
        ' 2119.5.
        Dim rows = Enumerable.Range(0, 26).Select(Function(i) New Object() {10, 1500, 6000, "19903-2015"}).ToArray()
        Assert.Equal({"ГОСТ 19903-2015", "Лист б=10 1500x6000", "3", "706.50", "2119.5"}, Fill("list", rows, 25, "No", "1500", "6000", "3"))
    End Sub

    <Fact>
    Public Sub RibbedSheetInSquareMetres()
        Open(23)
        ' 12 m² × 33.8 kg/m² = 405.6.
        Assert.Equal({"ГОСТ 8568-77", "Лист б=4, м2", "12.0", "33.80", "405.6"}, One("list", {4, 33.8}, "Yes", "12"))
    End Sub

    <Fact>
    Public Sub CountersunkScrews()
        Open(34)
        ' The catalogue mass 1.8 is read as grams: 0.0018 kg a screw, 0.180 for 100.
        Assert.Equal({"ГОСТ 10619-80", "Винт 4x16", "100", "0.0018", "0.180"}, One("vint", {4, 16, 1.8}, "100"))
    End Sub

    <Fact>
    Public Sub GalvanizedSheetTakesTheOrderCodesIntoTheFraction()
        Open(38)
        Assert.Equal({"", "ОЦ (б=1 ГОСТ 19904-90/ХП-НР-1 ГОСТ 14918-2020), м2", "100", "8.10", "810.0"}, One("ocin1", {1, 8.1}, "ХП-НР-1", "100"))
    End Sub

    <Fact>
    Public Sub WellElementsTakeTheDocumentAndTheMassInTonnes()
        Open(63)
        ' The row's 0.6 is in tonnes, so the unit mass is 600 kg and 2 pieces weigh 1200.
        Assert.Equal({"ГОСТ 8020-2016", "КЦ10-9", "2", "600", "1200"}, One("butin1", {"КЦ10-9", 1000, 1160, 890, 0.6, "", "ГОСТ 8020-2016", ""}, "2"))
    End Sub

    <Fact>
    Public Sub ChainInMetres()
        Open(66)
        Assert.Equal({"ГОСТ EN 818-3-2011", "Цепь 8x24, м", "15", "1.40", "21.0"}, One("cepi", {8, 24, 1.4}, "15"))
    End Sub

    <Fact>
    Public Sub CancelledQuantityKeepsStandardAndName()
        Open(66)
        ' The array wrapper passes one null answer; a lone Nothing given to a ParamArray binds to
        ' the array parameter itself, leaving answers null.
        Assert.Equal({"ГОСТ EN 818-3-2011", "Цепь 8x24, м", "", "", ""}, One("cepi", {8, 24, 1.4}, New String() {Nothing}))
    End Sub

    <Fact>
    Public Sub SheetPilingStandardFollowsTheRow()
        Open(67)
        Dim rows = {New Object() {"Л4", 400, 180, 15, 74, 185}, New Object() {"Л5", 400, 200, 16, 74, 185}}
        ' Row 1 (Л5) is chosen: 74 kg/m × 12 m = 888.0, and 3 piles weigh 2664.0.
        Assert.Equal({"ГОСТ Р 53629-2009", "Шпунт Л5 l=12000", "3", "888.0", "2664.0"}, Fill("shpunt", rows, 1, "12000", "3"))
    End Sub

    <Fact>
    Public Sub WoodenDoorBlocksHaveNoMass()
        Open(70)
        Assert.Equal({"ГОСТ 475-2016", "ДГ 21-9", "5", "", ""}, One("dver_425", {"ДГ 21-9", 900, 2100}, "5"))
    End Sub

    <Fact>
    Public Sub ReinforcingWireBarsUseTheMassDecimalsOfTheMenu()
        Open(76)
        Ui.Run(Sub()
                   ' m_kolz sets the unit mass decimals and m_kolz1 the total's: 0.144 × 2.35 =
                   ' 0.3384 becomes 0.338, and 3.384 becomes 3.38.
                   Spec.My.MyProject.Forms.Form1.m_kolz.Text = "3"
                   Spec.My.MyProject.Forms.Form1.m_kolz1.Text = "2"
               End Sub)
        Assert.Equal({"ГОСТ 6727-80", "5Вр-I l=2350", "10", "0.338", "3.38"}, One("bt1", {5, 19.6, 0.144}, "No", "2350", "10"))
    End Sub

    <Fact>
    Public Sub WovenMeshTakesItsStandardFromTheRow()
        Open(79)
        Assert.Equal({"ГОСТ 5336-80", "Сетка 20-2, м2", "30", "1.50", "45.0"}, One("setkaplet", {"20", 2, 20, 1000, 1.5, "ГОСТ 5336-80"}, "30"))
    End Sub

    <Fact>
    Public Sub CableWellHatches()
        Open(80)
        Assert.Equal({"ГОСТ 8591-76", "Люк Т", "2", "120", "240.0"}, One("luku", {"Т", 120}, "2"))
    End Sub

    <Fact>
    Public Sub BentZProfileFractionTakesTheFirstWordOfTheGrade()
        Open(82)
        ' The grade's text after its first word is dropped, so only "С245" appears after the
        ' slash.
        Grade("С245 ГОСТ 27772-2015")
        Assert.Equal({"", "Зетовый профиль (100x50x3 ГОСТ 13229-78/ С245 ГОСТ 11474-76) l=6000", "2", "25.80", "51.6"}, One("zprof", {100, 50, 3, 4.3}, "No", "6000", "2"))
    End Sub

    <Fact>
    Public Sub SquareTubeInMetres()
        Open(87)
        ' 30 m × 3.3 kg/m = 99.0.
        Assert.Equal({"ГОСТ 8639-82", "Труба 40x40x3, м", "30.0", "3.30", "99.0"}, One("tr_kva", {40, 3, 3.3}, "Yes", "30"))
    End Sub

    <Fact>
    Public Sub SystemWindowsTakeTheSystemFromTheCaptionAndTheOpening()
        Open(88)
        Dim r = One("tp_ok", {"ОК-1", ""}, "1200", "1500", "6")
        ' The name and the quantity are fixed. The standard text comes from the catalogue caption,
        ' so only its opening word is checked.
        Assert.Equal({"ОК-1  1200x1500(h)", "6", "", ""}, r.Skip(1).ToArray())
        Assert.StartsWith("Система ", r(0))
    End Sub

    <Fact>
    Public Sub PolyethyleneFilm()
        Open(90)
        Assert.Equal({"ГОСТ 10354-82", "Пленка полиэтиленовая М 0.2, м2", "100", "0.184", "18.4"}, One("butin", {"М", 0.2, 0.184}, "100"))
    End Sub

    <Fact>
    Public Sub ClosedWeldedProfile()
        Open(109)
        Grade("С345")
        ' 9 m × 9.76 kg/m = 87.84 a piece, and 5 pieces weigh 439.2.
        Assert.Equal({"", "Профиль (100x60x4 ГОСТ 30245-2003/ С345) l=9000", "5", "87.84", "439.2"}, One("tr_kva1", {100, 60, 4, 9.76}, "No", "9000", "5"))
    End Sub

    ''' <summary>Runs prov (Case 2 + 75) on a 2 mm wire row; once Form8 is shown, checks the
    ''' options named "array:index" (Option1, 2 or 3) and presses its OK.</summary>
    Private Shared Function Wire(ByVal ParamArray pick As String()) As String
        Open(77)
        Ui.Run(Sub()
                   ' The timer is started before One invokes prov and polls every 100 ms until a
                   ' visible Form8 exists. Stopping it first makes a single tick handle the
                   ' dialog.
                   Dim t As New Timer With {.Interval = 100}
                   AddHandler t.Tick, Sub()
                                          Dim f8 = Application.OpenForms.OfType(Of Spec.Form8)().FirstOrDefault()
                                          If f8 Is Nothing OrElse Not f8.Visible Then Return
                                          t.Stop()
                                          For Each p In pick
                                              ' Each pick reads as "array:index": "3:7" checks
                                              ' Option3(7). The picks are applied in the order
                                              ' given.
                                              Dim k = CShort(p.Substring(2))
                                              If p(0) = "1"c Then f8.Option1(k).Checked = True
                                              If p(0) = "2"c Then f8.Option2(k).Checked = True
                                              If p(0) = "3"c Then f8.Option3(k).Checked = True
                                          Next
                                          f8.Command1.PerformClick()
                                      End Sub
                   t.Start()
               End Sub)
        ' Open runs again here, after the timer is set, so the wire catalogue is loaded for this
        ' call. Only ",0" is replaced, turning the diameter "2,0" in the name into "2.0".
        Return One("prov", {2}, "10")(1).Replace(",0", ".0")
    End Function

    ''' <summary>prov enables the three frames after Show; OK sets them from the untouched defaults.</summary>
    <Fact>
    Public Sub WireDialogDefaultIsHeatTreatedBlack()
        Assert.Equal("Проволока 2.0-О-Ч ,м", Wire())
    End Sub

    <Fact>
    Public Sub UntreatedZincCoatedWireTakesCoatingClassAndGroup()
        Assert.Equal("Проволока 2.0-П-2Ц-II ,м", Wire("1:1", "2:1", "3:7", "3:1", "3:2"))
    End Sub
End Class
