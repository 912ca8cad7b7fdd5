Imports System.Linq
Imports System.Reflection

''' <summary>The spec sheet's tools on Form1: row-range tools, offcuts, the drawing script, the part sketch.</summary>
Public Class SheetToolsTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Fills rows 1.. with columns 0–5 (text "a|b|c|d|e|f"), sets the range first..last
    ''' (1-based) with Command4/Command5 and leaves the current cell on row cur.</summary>
    Private Shared Function Sheet(ByVal first As Integer, ByVal last As Integer, ByVal cur As Integer, ByVal ParamArray rows As String()) As Spec.Form1
        Dim f = Spec.My.MyProject.Forms.Form1
        f.DBGrid1.RowCount = 1
        f.DBGrid1.RowCount = rows.Length + 1
        For r = 0 To rows.Length - 1
            Dim c = rows(r).Split("|"c)
            For i = 0 To c.Length - 1
                f.DBGrid1(i, r).Value = c(i)
            Next
        Next
        f.DBGrid1.CurrentCell = f.DBGrid1(2, first - 1)
        Handler(f, "Command4_Click")
        f.DBGrid1.CurrentCell = f.DBGrid1(2, last - 1)
        Handler(f, "Command5_Click")
        f.DBGrid1.CurrentCell = f.DBGrid1(2, cur - 1)
        Return f
    End Function

    ''' <summary>Command6 totals column 5 over rows 1–3 for the current row's diameter only.</summary>
    <Fact>
    Public Sub RebarMassIsTotalledOverTheRange()
        Dim seen As String = ""
        Ui.Run(Sub()
                   Dim f = Sheet(1, 3, 1, "1|ГОСТ 5781-82|12-A-III   l=2350|2|2,09|4,17", "2|ГОСТ 5781-82|14-A-III   l=500|1|0,6|0,6", "3|ГОСТ 5781-82|12-A-III   l=1000|1|0,89|0,89", "4|ГОСТ 5781-82|12-A-III   l=900|1|0,8|0,8")
                   Dim n = Ui.Seen.Count
                   Ui.Answer("Yes")
                   Handler(f, "Command6_Click")
                   seen = String.Join("|", Ui.Seen.Skip(n))
               End Sub)
        Assert.Contains("Общий расход арматуры в указанном диапазоне 12-A-III (5.06)кг", seen)
    End Sub

    ''' <summary>Command7 reports rows 1 and 3 of the range as having the same name.</summary>
    <Fact>
    Public Sub DuplicateNamesAreFound()
        Dim seen As String = ""
        Ui.Run(Sub()
                   Dim f = Sheet(1, 3, 1, "1||Уголок 50x5", "2||Уголок 63x5", "3|| Уголок 50x5", "4||Уголок 63x5")
                   Dim n = Ui.Seen.Count
                   Ui.Answer("Yes", "Yes")
                   Handler(f, "Command7_Click")
                   seen = String.Join("|", Ui.Seen.Skip(n))
               End Sub)
        Assert.Contains("Совпадение Уголок 50x5.  Строки  1,  3.  Продолжить ?", seen)
        Assert.DoesNotContain("Уголок 63x5", seen)
        Assert.Contains("Поиск совпадений закончен", seen)
    End Sub

    ''' <summary>m_to_txt writes rows 2–3 to the .txt chosen in the save dialog, one "|"-separated line each.</summary>
    <Fact>
    Public Sub RangeIsSavedToText()
        Dim txt = IO.Path.Combine(IO.Path.GetTempPath(), "spec_rows_" & Guid.NewGuid().ToString("N") & ".txt")
        Ui.Run(Sub()
                   Dim f = Sheet(2, 3, 1, "П1||Уголок 50x5|1|3,77|3,77", "П2|ГОСТ 8509-93|Уголок 63x5|2|4,81|9,62", "П3||Лист 10|1||", "П4||Лист 12|1||")
                   Choose(f.CD1Save, txt)
                   Handler(f, "m_to_txt_Click")
               End Sub)
        Assert.Equal({"П2|ГОСТ 8509-93|Уголок 63x5|2|4,81|9,62", "П3||Лист 10|1||"}, IO.File.ReadAllLines(txt))
        ' A ГОСТ 32603 row whose next row is no "класс" continuation is not merged, and that row is still written.
        Ui.Run(Sub()
                   Dim f = Sheet(1, 2, 1, "П1|ГОСТ 32603-2021|Профнастил|1||", "П2||Лист 10|1||")
                   Choose(f.CD1Save, txt)
                   Handler(f, "m_to_txt_Click")
               End Sub)
        Assert.Equal({"П1|ГОСТ 32603-2021|Профнастил|1||", "П2||Лист 10|1||"}, IO.File.ReadAllLines(txt))
    End Sub

    ''' <summary>Fills the rows, range 1–3 with row 1 current, shows a catalogue whose current row is
    ''' diameter d (section a, mass m per metre), presses Button1 and answers Yes; gives each row's
    ''' name|unit mass|total.</summary>
    Private Shared Function Swap(ByVal d As String, ByVal a As String, ByVal m As Double, ByVal ParamArray rows As String()) As String
        Dim result As String = ""
        Ui.Run(Sub()
                   Dim f = Sheet(1, 3, 1, rows)
                   Dim dt As New DataTable
                   dt.Columns.Add("d") : dt.Columns.Add("s") : dt.Columns.Add("m", GetType(Double))
                   dt.Rows.Add(d, a, m)
                   f.DBGrid2.DataSource = dt
                   f.DBGrid2.CurrentCell = f.DBGrid2(0, 0)
                   f.Frame2.Text = "Арматура ГОСТ 5781-82"
                   Ui.Answer("Yes")
                   Handler(f, "Button1_Click")
                   result = String.Join(";", Enumerable.Range(0, rows.Length).Select(Function(r) f.DBGrid1(2, r).Value & "|" & f.DBGrid1(4, r).Value & "|" & f.DBGrid1(5, r).Value))
               End Sub)
        Return result
    End Function

    ''' <summary>Button1 puts the catalogue's current diameter into the range's rows of the current row's diameter, with new masses.</summary>
    <Fact>
    Public Sub DiameterIsReplacedOverTheRange()
        Assert.Equal("16-A-III   l=2350|3.71|7.4;14-A-III   l=500|0,6|0,6;16-A-III , м|1.58|1.6;12-A-III   l=900|0,8|0,8",
                     Swap("16", "2,01", 1.58, "1|ГОСТ 5781-82|12-A-III   l=2350|2|2,09|4,2", "2|ГОСТ 5781-82|14-A-III   l=500|1|0,6|0,6", "3|ГОСТ 5781-82|12-A-III , м|1|0,89|0,9", "4|ГОСТ 5781-82|12-A-III   l=900|1|0,8|0,8"))
        ' 6 mm to 8 mm leaves a 16 mm row alone, and a range's mass is taken at its mean length.
        Assert.Equal("8-A-III   l=2350|0.93|0.9;16-A-III   l=3000|4,74|4,7;8-A-III   l=3000...4000  lср=3500|1.38|2.8",
                     Swap("8", "0,503", 0.395, "1|ГОСТ 5781-82|6-A-III   l=2350|1|0,52|0,5", "2|ГОСТ 5781-82|16-A-III   l=3000|1|4,74|4,7", "3|ГОСТ 5781-82|6-A-III   l=3000...4000  lср=3500|2|0,78|1,6"))
    End Sub

    ''' <summary>Command15 lists the offcuts per diameter for stock bars of 11700 mm; 13000 is refused and asked again.</summary>
    <Fact>
    Public Sub OffcutsOfStockBars()
        Dim list As String = "", asked As Integer
        Ui.Run(Sub()
                   Dim f = Sheet(1, 3, 1, "1|ГОСТ 5781-82|12-A-III   l=2350|3", "2|ГОСТ 5781-82|12-A-III   l=5000|1", "3|ГОСТ 5781-82|14-A-III   l=11000|1", "4|ГОСТ 5781-82|12-A-III   l=3000|5")
                   Dim n = Ui.Seen.Count
                   Ui.Answer("Yes", "13000", "11700")
                   Handler(f, "Command15_Click")
                   asked = Ui.Seen.Skip(n).Count(Function(s) s.Contains("Укажите начальную длину прутков (не более 12000мм)"))
                   list = String.Join(";", f.List3.Items.Cast(Of Object)())
               End Sub)
        Assert.Equal(2, asked)
        Assert.Equal("l=4650мм - 1шт. - 12-A-III;l=6700мм - 1шт. - 12-A-III;Длина обрезков L=11.35м - 12-A-III;В м.п. заказано L=0.0м.п. - 12-A-III; ;" &
                     "l=700мм - 1шт. - 14-A-III;Длина обрезков L=0.7м - 14-A-III;В м.п. заказано L=0.0м.п. - 14-A-III; ", list)
        ' Metres of 16 mm bars are not counted again as 6 mm metres.
        Ui.Run(Sub()
                   Dim f = Sheet(1, 2, 1, "1|ГОСТ 5781-82|6-A-III   l=2350|1", "2|ГОСТ 5781-82|16-A-III , м|5")
                   Ui.Answer("Yes", "11700")
                   Handler(f, "Command15_Click")
                   list = String.Join(";", f.List3.Items.Cast(Of Object)())
               End Sub)
        Assert.Equal("l=9350мм - 1шт. - 6-A-III;Длина обрезков L=9.35м - 6-A-III;В м.п. заказано L=0.0м.п. - 6-A-III; ", list)
        ' A range of lengths is cut at its mean.
        Ui.Run(Sub()
                   Dim f = Sheet(1, 1, 1, "1|ГОСТ 5781-82|12-A-III   l=3000...4000  lср=3500|2")
                   Ui.Answer("Yes", "11700")
                   Handler(f, "Command15_Click")
                   list = String.Join(";", f.List3.Items.Cast(Of Object)())
               End Sub)
        Assert.Equal("l=4700мм - 1шт. - 12-A-III;Длина обрезков L=4.7м - 12-A-III;В м.п. заказано L=0.0м.п. - 12-A-III; ", list)
    End Sub

    ''' <summary>Toolbar 10, answered "parts list", writes spec.lsp with a cell, mark and sketch for each "*" row of a type, and copies it.</summary>
    <Fact>
    Public Sub PartsListScriptForMarkedRows()
        Dim lsp As String = ""
        Ui.Run(Sub()
                   Dim f = Sheet(1, 1, 1, "1*||Короб", "2||Лист", "3*||Короб")
                   For Each c In {6, 7, 9}
                       f.DBGrid1(c, 0).Value = {"500", "250", "", "1"}(c - 6)
                       f.DBGrid1(c, 1).Value = f.DBGrid1(c, 0).Value
                   Next
                   f.DBGrid1.CurrentCell = f.DBGrid1(0, 0)
                   Ui.Answer("0", "No")
                   Toolbar(10)
                   lsp = IO.File.ReadAllText(Spec.Module1.stempdir_ & "spec.lsp")
                   Assert.Equal(lsp, IO.File.ReadAllText(Spec.Module1.sdir_ & "spec.lsp"))
                   Assert.Equal(lsp, IO.File.ReadAllText(Spec.Module1.stempdir_common & "spec.lsp"))
               End Sub)
        Assert.Contains("(command ""_text"" (list x2 y2) ""3.5"" ""0"" "" 1 "" )", lsp)
        Assert.Contains("(command ""_line"" xy2 ""@0,-20"" ""@20,0"" _c)", lsp)
        Assert.Contains(""" 500 """, lsp)
        Assert.Equal(1, lsp.Split({"(- y1 32)"}, StringSplitOptions.None).Length - 1)
    End Sub

    ''' <summary>Entering a row with A, B and Тип draws its sketch in Picture1 and names the row in the caption.</summary>
    <Fact>
    Public Sub RowSketchAndCaption()
        Dim caption As String = "", white As Integer
        Ui.Run(Sub()
                   Dim f = Sheet(1, 1, 1, "1||Короб", "2||Воздуховод")
                   f.DBGrid1(6, 1).Value = "500" : f.DBGrid1(7, 1).Value = "250" : f.DBGrid1(9, 1).Value = "1"
                   f.Picture1.Image = Nothing
                   f.DBGrid1.CurrentCell = f.DBGrid1(2, 1)
                   caption = f.Frame1.Text
                   white = WhitePixels(f)
               End Sub)
        Assert.Equal("Спецификация - строка  2 из  2 ... Воздуховод", caption)
        Assert.True(white > 50)
    End Sub

    ''' <summary>A click on Picture1 draws the current row's sketch from the sizes the row holds now.</summary>
    <Fact>
    Public Sub PictureClickDrawsTheRowSketchAgain()
        Dim white As Integer
        Ui.Run(Sub()
                   Dim f = Sheet(1, 1, 2, "1||Короб", "2||Воздуховод")
                   f.DBGrid1(6, 1).Value = "500" : f.DBGrid1(7, 1).Value = "250" : f.DBGrid1(9, 1).Value = "1"
                   f.Picture1.Image = Nothing
                   GetType(Control).GetMethod("OnClick", Hidden).Invoke(f.Picture1, {EventArgs.Empty})
                   white = WhitePixels(f)
               End Sub)
        Assert.True(white > 50)
    End Sub

    ''' <summary>The white pixels of the sketch in Picture1 (its lines and letters).</summary>
    Private Shared Function WhitePixels(ByVal f As Spec.Form1) As Integer
        Dim b = CType(f.Picture1.Image, Drawing.Bitmap), n = 0
        For x = 0 To b.Width - 1
            For y = 0 To b.Height - 1
                If b.GetPixel(x, y).ToArgb() = Drawing.Color.White.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>A right click on the quantity of a rebar row (Check1 ticked) adds the bars of a span at a step and recounts the total.</summary>
    <Fact>
    Public Sub RightClickAddsBarsForASpan()
        Dim row As String = ""
        Ui.Run(Sub()
                   Dim f = Sheet(1, 1, 1, "1|ГОСТ 5781-82|12-A-III   l=2350|2|2,09|4,2")
                   f.Check1.Checked = True
                   f.DBGrid1.CurrentCell = f.DBGrid1(3, 0)
                   Ui.Answer("Yes", "1050", "200")
                   GetType(Spec.Form1).GetMethod("DBGrid1_MouseDown", Hidden).Invoke(f, {f.DBGrid1, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
                   f.Check1.Checked = False
                   row = f.DBGrid1(3, 0).Value & "|" & f.DBGrid1(5, 0).Value
               End Sub)
        Assert.Equal(" 8|16.7", row)
    End Sub

    ''' <summary>Toolbar 7 asks before clearing a filled sheet: No keeps the rows (and the row caption follows the cursor), Yes leaves one empty row.</summary>
    <Fact>
    Public Sub NewSheetAsksFirst()
        Dim counts As String = ""
        Ui.Run(Sub()
                   Dim f = Sheet(1, 1, 1, "1||Уголок", "2||Лист")
                   Ui.Answer("No")
                   Toolbar(7)
                   f.DBGrid1.CurrentCell = f.DBGrid1(2, 1)
                   counts = f.DBGrid1.RowCount & " " & f.Frame1.Text
                   Ui.Answer("Yes")
                   Toolbar(7)
                   counts &= ";" & f.DBGrid1.RowCount
               End Sub)
        Assert.Equal("3 Спецификация - строка  2 из  2 ... Лист;1", counts)
    End Sub
    ''' <summary>Toolbar 13 turns the current row into the sheet break, 16 puts the material list's heading
    ''' with its marker into the next row; the cursor moves on each time.</summary>
    <Fact>
    Public Sub SheetBreakAndHeadingRows()
        Dim rows As String = ""
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 1
                   f.DBGrid1.CurrentCell = f.DBGrid1(2, 0)
                   Toolbar(13)
                   f.combo1.Text = "Детали"
                   Toolbar(16)
                   rows = String.Join(";", Enumerable.Range(0, 2).Select(Function(r) f.DBGrid1(0, r).Value & "|" & f.DBGrid1(2, r).Value)) & ";" & f.DBGrid1.CurrentCell.RowIndex
               End Sub)
        Assert.Equal("-----|ДРУГОЙ ЛИСТ;^|Детали;2", rows)
    End Sub
End Class
