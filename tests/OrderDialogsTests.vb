Imports System.Linq
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The catalogue items ordered through a dialog (Form1.23.vb): each routine shows its dialog with
''' Form1 disabled, a timer plays the user's choices and presses "Заказать", Ui answers the
''' quantity box, and the staged spec row Text1(1)…Text1(5) is read back.
''' </summary>
Public Class OrderDialogsTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Public Sub New()
        Ui.Seen.Clear()
    End Sub

    ''' <summary>Puts the given rows into the catalogue grid and makes row r the current one.</summary>
    Private Shared Sub Catalogue(ByVal r As Integer, ParamArray cols() As String)
        Dim f1 = Spec.My.MyProject.Forms.Form1
        Dim t As New DataTable()
        For Each c In cols
            t.Columns.Add("c" & t.Columns.Count)
        Next
        For i = 0 To r
            t.Rows.Add(cols)
        Next
        f1.DBGrid2.DataSource = t
        f1.DBGrid2.CurrentCell = f1.DBGrid2(0, r)
        GetType(Spec.Form1).GetField("DBGrid2_row", Hidden).SetValue(f1, CShort(r))
    End Sub

    ''' <summary>Plays the user's part once the dialog is up (the routine waits in its DoEvents loop).</summary>
    Private Shared Sub Order(ByVal dlg As Form, ByVal user As Action)
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                If Not dlg.Visible Then Return
                                tm.Stop()
                                user()
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Runs a Form1 routine and gives the staged row as "standard|name|quantity|unit|total";
    ''' the quantity box comes up after the dialog, so each test queues its answer at the last step.</summary>
    Private Shared Function Routine(ByVal name As String) As String
        Dim f1 = Spec.My.MyProject.Forms.Form1
        GetType(Spec.Form1).GetMethod(name, Hidden).Invoke(f1, Nothing)
        Return String.Join("|", {f1.Text1(1).Text, f1.Text1(2).Text, f1.Text1(3).Text, f1.Text1(4).Text, f1.Text1(5).Text})
    End Function

    ''' <summary>Rows above 23 allow only grade ТМКЩ with hardness С or С1 (rezina's own rule); the
    ''' plate is ordered in m2 with the catalogue's mass of 1 m2.</summary>
    <Fact>
    Public Sub RubberPlateTakesRezinaCodesAndItsRowRule()
        Dim row = ""
        Ui.Run(Sub()
                   Catalogue(25, "I", "3", "6.2")
                   Order(Spec.My.MyProject.Forms.rezina, Sub()
                                                             Spec.My.MyProject.Forms.rezina.Option1(6).Checked = True
                                                             Ui.Answer("2")
                                                             Spec.My.MyProject.Forms.rezina.Command1.PerformClick()
                                                         End Sub)
                   row = Routine("rezin")
               End Sub)
        Assert.Equal("ГОСТ 7338-90|Пластина 1Ф-I-ТМКЩ-С1-3, м2|2|6.20|12.4", row)
    End Sub

    ''' <summary>The rubber plate ordered as the user orders it: under a window manager, real pointer
    ''' events double-click the catalogue row's header, pick class 1 and grade ТМКЩ in rezina and
    ''' press «Заказать», and the quantity's answer writes the spec row.</summary>
    <Fact>
    Public Sub RubberPlateOrderedWithThePointer()
        Dim wm = StartTests.Start("evilwm", "-fn fixed")
        Dim clicks = "", row = ""
        Try
            Thread.Sleep(1000)
            Ui.Run(Sub()
                       Dim f1 = Spec.My.MyProject.Forms.Form1
                       f1.DBGrid1.RowCount = 1
                       Ui.Toolbar(101)
                       Catalogue(0, "I", "3", "6.2")
                       clicks = ClickAt(f1.DBGrid2, New Point(f1.DBGrid2.RowHeadersWidth \ 2, f1.DBGrid2.GetRowDisplayRectangle(0, False).Y + 5)) & "click --repeat 2 --delay 80 1"
                   End Sub)
            StartTests.Start("xdotool", clicks).WaitForExit(30000)
            clicks = ""
            For i = 1 To 60
                Thread.Sleep(500)
                Ui.Run(Sub()
                           Dim d = Spec.My.MyProject.Forms.rezina
                           If d.Visible Then clicks = ClickAt(d.Option1(6), New Point(5, 5)) & ClickAt(d.Option1(4), New Point(5, 5)) & ClickAt(d.Command1, New Point(5, 5))
                       End Sub)
                If clicks <> "" Then Exit For
            Next
            Ui.Answer("2")
            StartTests.Start("xdotool", clicks).WaitForExit(30000)
            For i = 1 To 60
                Thread.Sleep(500)
                If Ui.Seen.Any(Function(s) s.Contains("м2")) Then Ui.Run(Sub() row = String.Join("|", Enumerable.Range(1, 5).Select(Function(c) CStr(Spec.My.MyProject.Forms.Form1.DBGrid1(c, 0).Value))))
                If row.Trim("|"c) <> "" Then Exit For
            Next
        Finally
            wm.Kill()
        End Try
        Assert.Equal("ГОСТ 7338-90|Пластина 1Ф-I-ТМКЩ-С1-3, м2|2|6.20|12.4", row)
    End Sub

    ''' <summary>xdotool's words for a click at point p of control c, then half a second's pause.</summary>
    Private Shared Function ClickAt(ByVal c As Control, ByVal p As Point) As String
        p = c.PointToScreen(p)
        Return "mousemove " & p.X & " " & p.Y & " click 1 sleep 0.5 "
    End Function

    ''' <summary>form11 refuses strength class М1 for an entrance door (row 0) and keeps the dialog
    ''' open; with М2 and all three properties classed the designation gets "М2 1-2-3".</summary>
    <Fact>
    Public Sub SteelDoorRefusesM1ForEntranceAndAddsClasses()
        Dim row = "", stayed = False
        Ui.Run(Sub()
                   Catalogue(0, "ДСН")
                   Dim d = Spec.My.MyProject.Forms.form11
                   Order(d, Sub()
                                d.Option2(3).Checked = True
                                d.Option2(22).Checked = True
                                Ui.Answer("OK")
                                d.Command1.PerformClick()
                                stayed = d.Visible
                                d.Option2(18).Checked = True
                                d.Option2(9).Checked = True
                                d.Option2(13).Checked = True
                                d.Option2(16).Checked = True
                                Ui.Answer("1")
                                d.Command1.PerformClick()
                            End Sub)
                   row = Routine("dve_st")
               End Sub)
        Assert.True(stayed)
        Assert.Contains(Ui.Seen, Function(s) s.Contains("класса прочности М1"))
        Assert.Equal("ГОСТ 31173-2016|ДСН Н П2лс О Брг Оп Л М2 1-2-3|1||", row)
    End Sub

    <Fact>
    Public Sub ParticleBoardJoinsForm12Codes()
        Dim row = ""
        Ui.Run(Sub()
                   Catalogue(0, "2750х1830х16")
                   Dim d = Spec.My.MyProject.Forms.Form12
                   Order(d, Sub()
                                d.Option1(1).Checked = True
                                d.Option2(1).Checked = True
                                d.Option2(2).Checked = True
                                d.Option2(4).Checked = True
                                d.Option2(7).Checked = True
                                d.Option2(10).Checked = True
                                Ui.Answer("4")
                                d.Command1.PerformClick()
                            End Sub)
                   row = Routine("plita_psd")
               End Sub)
        Assert.Equal("ГОСТ 10632-2007|Плита П-Б, II, Ш, В, Е1, 2750х1830х16|4||", row)
    End Sub

    ''' <summary>Form77 refuses an order without the frame size; the aluminium window then takes its
    ''' profile, glazing and size codes after the row's prefix.</summary>
    <Fact>
    Public Sub AluminiumWindowNeedsItsSizeAndTakesForm77Codes()
        Dim row = ""
        Ui.Run(Sub()
                   Catalogue(0, "ОА")
                   Dim d = Spec.My.MyProject.Forms.Form77
                   Order(d, Sub()
                                d.Text1.Text = ""
                                d.Command1.PerformClick()
                                d.Text1.Text = "1200"
                                d.Text2.Text = "1500"
                                Ui.Answer("2")
                                d.Command1.PerformClick()
                            End Sub)
                   row = Routine("okn_al")
               End Sub)
        Assert.Contains("Размеры: Задайте размер оконного блока (коробки).", Ui.Seen)
        Assert.Equal("ГОСТ 21519-2022|ОА КП С 1200-1500 ДБ|2||", row)
    End Sub

    <Fact>
    Public Sub FireDoorTakesResistanceAndOpening()
        Dim row = ""
        Ui.Run(Sub()
                   Catalogue(0, "ДПМ-01")
                   Dim d = Spec.My.MyProject.Forms.form13
                   Order(d, Sub()
                                d.Option6.Checked = True
                                d.Option3(5).Checked = True
                                Ui.Answer("2")
                                d.Command1.PerformClick()
                            End Sub)
                   row = Routine("dve_st_poj")
               End Sub)
        Assert.Equal("ГОСТ Р 57327-2016|ДПМ-01 EIS 30 Дп|2||", row)
    End Sub

    ''' <summary>Choosing clinker with a strength below М300 warns and moves the strength to М300
    ''' (kirpich's own rule); the unit mass comes from the catalogue.</summary>
    <Fact>
    Public Sub BrickClinkerForcesM300()
        Dim row = ""
        Ui.Run(Sub()
                   Catalogue(0, "Кирпич КР", "250х120х65/1НФ", "3.6")
                   Dim d = Spec.My.MyProject.Forms.kirpich
                   Order(d, Sub()
                                d.Option5(0).Checked = True
                                d.Option1(3).Checked = True
                                d.Option2(5).Checked = True
                                Ui.Answer("OK")
                                d.Option5(2).Checked = True
                                Ui.Answer("10")
                                d.Command1.PerformClick()
                            End Sub)
                   row = Routine("kirpich1")
               End Sub)
        Assert.Contains(Ui.Seen, Function(s) s.Contains("не менее 300"))
        Assert.Equal("ГОСТ 530-2012|Кирпич КР-кл-по 250х120х65/1НФ/300/2.4/50|10|3.60|36.0", row)
    End Sub

    <Fact>
    Public Sub PvcWindowReadsForm7()
        Dim row = ""
        Ui.Run(Sub()
                   Catalogue(0, "ОП")
                   Dim d = Spec.My.MyProject.Forms.Form7
                   Order(d, Sub()
                                d.Check1.Checked = True
                                d.Option2(2).Checked = True
                                d.Option2(3).Checked = True
                                d.Check2.Checked = False
                                d.Text1.Text = "1460"
                                d.Text2.Text = "1470"
                                Ui.Answer("3")
                                d.Command1.PerformClick()
                            End Sub)
                   row = Routine("okno")
               End Sub)
        Assert.Equal("ГОСТ 30674-99|ОП РСП В1 K 1460-1470|3||", row)
    End Sub

    <Fact>
    Public Sub AluminiumDoorTakesForm66Codes()
        Dim row = ""
        Ui.Run(Sub()
                   Catalogue(0, "")
                   Dim d = Spec.My.MyProject.Forms.Form66
                   Order(d, Sub()
                                d.Option1(1).Checked = True
                                d.Option2(2).Checked = True
                                d.Option3(1).Checked = True
                                d.Option3(8).Checked = True
                                d.Option3(10).Checked = True
                                d.Check1.Checked = True
                                d.Check2.Checked = False
                                d.Option3(12).Checked = True
                                Ui.Answer("2")
                                d.Command1.PerformClick()
                            End Sub)
                   row = Routine("dve_al")
               End Sub)
        Assert.Equal("ГОСТ 23747-2015|ДАВ Км Бпр Дв Пр Двз Ма|2||", row)
    End Sub

    ''' <summary>"Заказать" sets b_zakaz, "Отмена" clears it; both give Form1 back.</summary>
    <Fact>
    Public Sub ProfiledSheetDialogOrdersOrCancels()
        Dim ordered = False, cancelled = True, coat = ""
        Ui.Run(Sub()
                   Dim f1 = Spec.My.MyProject.Forms.Form1
                   Dim d = Spec.My.MyProject.Forms.proflist
                   Dim show = GetType(Spec.Form1).GetMethod("zakaz_dlg", Hidden)
                   Spec.Module2.b_zakaz = False
                   Order(d, Sub()
                                d.ComboBox4.SelectedIndex = 1
                                d.Command1.PerformClick()
                            End Sub)
                   show.Invoke(f1, {d})
                   ordered = Spec.Module2.b_zakaz And f1.Enabled
                   coat = Microsoft.VisualBasic.Left(d.ComboBox4.Text, InStr(d.ComboBox4.Text, "-") - 2)
                   Order(d, Sub() d.Command2.PerformClick())
                   show.Invoke(f1, {d})
                   cancelled = Not Spec.Module2.b_zakaz And f1.Enabled
               End Sub)
        Assert.True(ordered)
        Assert.True(cancelled)
        Assert.Equal("ПВДФ", coat)
    End Sub

    ''' <summary>Rail category ОТ350 (Option1(0)) allows only profile Y and straightness C; any
    ''' other category gives X, B and A back.</summary>
    <Fact>
    Public Sub RailCategoryLimitsProfileAndStraightness()
        Dim limited = "", free = ""
        Ui.Run(Sub()
                   Dim d = Spec.My.MyProject.Forms.Form9
                   d.Option1(1).Checked = True
                   d.Option5(0).Checked = True
                   d.Option1(0).Checked = True
                   limited = String.Join(",", New Object() {d.Option5(0).Enabled, d.Option5(1).Checked, d.Option5(2).Checked, d.Option5(3).Enabled, d.Option5(6).Enabled})
                   d.Option1(2).Checked = True
                   free = String.Join(",", New Object() {d.Option5(0).Enabled, d.Option5(3).Enabled, d.Option5(6).Enabled})
               End Sub)
        Assert.Equal("False,True,True,False,False", limited)
        Assert.Equal("True,True,True", free)
    End Sub
End Class
