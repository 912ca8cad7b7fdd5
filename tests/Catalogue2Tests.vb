' Builds a fresh DataTable for each test from a compact column spec, binds it to DBGrid2 with the
' Frame2 caption the routine reads, and invokes one private Form1 routine by reflection on the
' shared Form1 instance, with the prompt answers queued. No toolbar button is clicked, so no
' catalogue from data.mdb is loaded; the results come back from Text1(1) to Text1(5) the same way
' as in Catalogue1Tests.
Imports System.Linq
Imports System.Reflection

''' <summary>
''' Catalogue routines that DBGrid2_MouseDoubleClick calls for a double-clicked catalogue row: each
''' test puts one row of the routine's table (layout as in data.sql) into DBGrid2, answers the
''' prompts and reads what was staged in Text1(1) to Text1(5) (standard, name, quantity, unit
''' mass, total mass).
''' </summary>
Public Class Catalogue2Tests
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Columns as "name:R" (number) or "name" (text); quantities and masses come back with a decimal point.</summary>
    Private Shared Function Fill(ByVal routine As String, ByVal caption As String, ByVal columns As String, ByVal row As Object(), ByVal ParamArray answers As String()) As String()
        Dim r As String() = Nothing
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   Dim dt As New DataTable
                   ' "Марка;Масса 1м2, г:R" gives a text column "Марка" and a Double column "Масса
                   ' 1м2, г". A column name must not contain ':' or ';'.
                   For Each c In columns.Split(";"c)
                       dt.Columns.Add(c.Split(":"c)(0), If(c.EndsWith(":R"), GetType(Double), GetType(String)))
                   Next
                   ' row is passed as the whole values array, so its length and order must match
                   ' the columns, and each number must convert to Double.
                   dt.Rows.Add(row)
                   f.DBGrid2.DataSource = dt
                   f.DBGrid2.CurrentCell = f.DBGrid2(0, 0)
                   ' Some routines take their standard or series from this caption (knauf1,
                   ' vor_st, prim); the others get an empty one.
                   f.Frame2.Text = caption
                   GetType(Spec.Form1).GetField("DBGrid2_row", Flags).SetValue(f, CShort(0))
                   For i = 0 To 5
                       f.Text1(i).Text = ""
                   Next
                   Ui.Answer(answers)
                   GetType(Spec.Form1).GetMethod(routine, Flags).Invoke(f, Nothing)
                   r = Enumerable.Range(1, 5).Select(Function(i) If(i < 3, f.Text1(i).Text, f.Text1(i).Text.Replace(",", "."))).ToArray()
               End Sub)
        Return r
    End Function

    <Fact>
    Public Sub SackPaperMassIsGramsPerSquareMetre()
        ' 78 g/m² is 0.078 kg/m², and 100 m² weigh 7.80 kg.
        Assert.Equal({"ГОСТ 2228-81", "Бумага мешочная М-78, м2", "100", "0.078", "7.80"}, Fill("bumaga", "", "Марка;Масса 1м2, г:R", {"М-78", 78}, "100"))
    End Sub

    <Fact>
    Public Sub CancelledQuantityLeavesTheMassesEmpty()
        Assert.Equal({"ГОСТ 2228-81", "Бумага мешочная М-78, м2", "", "", ""}, Fill("bumaga", "", "Марка;Масса 1м2, г:R", {"М-78", 78}, New String() {Nothing}))
    End Sub

    <Fact>
    Public Sub PlywoodByArea()
        Assert.Equal({"ГОСТ 11539-83", "Фанера ФБС  б=10мм, м2", "5", "12", "60.0"}, Fill("faner", "", "Марка;Толщина, мм:R;Масса 1м2, кг:R", {"ФБС", 10, 12}, "5"))
    End Sub

    <Fact>
    Public Sub AsbestosPipesInPiecesTakeTheCatalogueLength()
        ' A 3950 mm pipe at 6 kg/m weighs 23.70 kg, and 4 pipes weigh 94.8.
        Assert.Equal({"ГОСТ 1839-80", "Труба БНТ-100  l=3950", "4", "23.70", "94.8"}, Fill("truasb", "", "Условный проход, мм:R;Длина трубы, мм:R;Масса 1м, кг:R", {100, 3950, 6}, "No", "4"))
    End Sub

    <Fact>
    Public Sub AsbestosPipesInMetres()
        Assert.Equal({"ГОСТ 1839-80", "Труба БНТ-100, м", "10.0", "6.00", "60.0"}, Fill("truasb", "", "Условный проход, мм:R;Длина трубы, мм:R;Масса 1м, кг:R", {100, 3950, 6}, "Yes", "10"))
    End Sub

    <Fact>
    Public Sub CancelledUnitsStageNothing()
        Assert.Equal({"", "", "", "", ""}, Fill("truasb", "", "Условный проход, мм:R;Длина трубы, мм:R;Масса 1м, кг:R", {100, 3950, 6}, "Cancel"))
    End Sub

    <Fact>
    Public Sub GypsumFibreSheets()
        Assert.Equal({"ГОСТ Р 51829-2001", "ГВЛ-А-ПК  б=10мм, м2", "20", "12", "240.0"}, Fill("gvl", "", "Толщина, мм:R;Тип;Масса 1м2, кг:R", {10, "ГВЛ", 12}, "20"))
    End Sub

    <Fact>
    Public Sub PolystyreneThicknessAskedForTheName()
        ' The first answer, 50, is the thickness put into the name. 4 m³ × 25 kg/m³ = 100.0.
        Assert.Equal({"ГОСТ 15588-86", "ПСБ-С-25 б=50мм, м3", "4", "25", "100.0"}, Fill("psb", "", "Марка;Плотность, кг/м3:R", {"ПСБ-С-25", 25}, "50", "4"))
    End Sub

    <Fact>
    Public Sub GasketsInMetres()
        Assert.Equal({"ГОСТ 19177-81", "Прокладка ПРП 40x20, м", "30", "0.25", "7.5"}, Fill("procl", "", "Марка;Сечение, мм;Масса 1м, кг:R", {"ПРП", "40x20", 0.25}, "30"))
    End Sub

    <Fact>
    Public Sub LiningSeriesComesFromTheCaptionAndUnitFromTheRow()
        Assert.Equal({"Серия М8.3/2008", "Облицовка С 611, м2", "10", "26.5", "265.0"}, Fill("knauf1", "Облицовка системы KNAUF серия М8.3/2008", "Наименование;Ед. изм.;Масса, кг:R", {"Облицовка С 611", "м2", 26.5}, "10"))
        ' The unit in the quantity prompt comes from the row's "Ед. изм." column, not from the
        ' routine.
        Assert.Contains(Ui.Seen, Function(s) s.Contains("Введите количество , м2 :"))
    End Sub

    <Fact>
    Public Sub BarbedWire()
        Assert.Equal({"ГОСТ 285-69", "Проволока колючая одноосная рифленая ПКО, м", "100", "0.12", "12.0"}, Fill("koluch", "", "Марка;Диаметр проволоки, мм:R;Масса 1м, кг:R", {"ПКО", 2.8, 0.12}, "100"))
    End Sub

    <Fact>
    Public Sub SquareMesh()
        Assert.Equal({"ГОСТ 3306-88", "Сетка 10-2, м2", "25", "1.60", "40.0"}, Fill("setka_kvad", "", "Номер сетки;Диаметр проволоки, мм:R;Масса 1м2, кг:R", {"10", 2, 1.6}, "25"))
    End Sub

    <Fact>
    Public Sub RefractoryShapesOfClassShB()
        Assert.Equal({"ГОСТ 8691-73", "Кирпич ШБ-5 230x114x65", "100", "3.40", "340.0"}, Fill("shb", "", "Марка;Размеры, мм;Масса, кг:R", {"5", "230x114x65", 3.4}, "100"))
    End Sub

    <Fact>
    Public Sub HingesHaveNoMass()
        Assert.Equal({"ГОСТ 5088-2005", "Петля ПН1-110", "4", "", ""}, Fill("petl", "", "Марка;Описание", {"ПН1-110", ""}, "4"))
    End Sub

    <Fact>
    Public Sub HempInKilograms()
        Assert.Equal({"ГОСТ 9993-74*", "Пенька короткая №2, кг", "12", "", ""}, Fill("penyka", "", "Марка;Описание", {"№2", ""}, "12"))
    End Sub

    <Fact>
    Public Sub PanelColoursFollowTheFirstSlashAndTheOrderIsReported()
        ' Answers are length 6000, the two RAL numbers and 30 m². 30 × 24.5 = 735.0.
        Assert.Equal({"ГОСТ 32603-2021", "Панель ПТС МВ-150 l=6000, м2/RAL 9003/RAL 7004", "30", "24.50", "735.0"}, Fill("sendv", "", "Марка;Толщина, мм:R;Масса 1м2, кг:R", {"ПТС МВ", 150, 24.5}, "6000", "9003", "7004", "30"))
        Assert.True(Spec.Module2.b_zakaz)
    End Sub

    <Fact>
    Public Sub CancelledPanelOrderIsNotReported()
        ' Here Nothing is one of two ParamArray elements, so it is a single null answer at the
        ' second prompt. b_zakaz is module-level state that the previous test may leave True, so
        ' this asserts that sendv itself sets it False on a cancelled order.
        Fill("sendv", "", "Марка;Толщина, мм:R;Масса 1м2, кг:R", {"ПТС МВ", 150, 24.5}, "6000", Nothing)
        Assert.False(Spec.Module2.b_zakaz)
    End Sub

    <Fact>
    Public Sub TubularSheetPilesInPieces()
        ' 530x8 at 103 kg/m gives 1236 kg for 12 m, and 3 piles weigh 3708.0.
        Assert.Equal({"ГОСТ Р 52664-2010", "Шпунт трубчатый 530x8  l=12000", "3", "1236.00", "3708.0"}, Fill("trubospunt", "", "Наружный диаметр, мм:R;Стенка, мм:R;Масса 1м, кг:R", {530, 8, 103}, "No", "12000", "3"))
    End Sub

    <Fact>
    Public Sub GatesTakeTheStandardFromTheCaption()
        Assert.Equal({"ГОСТ 31174-2017", "Ворота ВМ 3000-3000", "2", "", ""}, Fill("vor_st", "Ворота металлические ГОСТ 31174-2017", "Марка;Ширина, мм:R;Высота, мм:R", {"ВМ 3000-3000", 3000, 3000}, "2"))
    End Sub

    <Fact>
    Public Sub NoteIsShownAndNothingStaged()
        ' The note is answered with "OK" once shown; nothing is staged, so all five fields stay
        ' empty.
        Assert.Equal({"", "", "", "", ""}, Fill("prim", "Примечания и информация", "Текст", {"Отметка 0.000 соответствует абс. 120.50"}, "OK"))
        Assert.Contains(Ui.Seen, Function(s) s.Contains("Отметка 0.000 соответствует абс. 120.50"))
    End Sub
End Class
