Imports System.Linq
Imports System.Reflection

''' <summary>The spec sheet's tools on Form1: row-range tools, offcuts, the drawing script, the part sketch.</summary>
Public Class SheetToolsTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Sub Handler(ByVal f As Object, ByVal name As String)
        f.GetType().GetMethod(name, Hidden).Invoke(f, {f, EventArgs.Empty})
    End Sub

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
                   ' The save dialog: the file name typed into its name box, then Save.
                   Dim t As New Timer With {.Interval = 100}
                   AddHandler t.Tick, Sub()
                                          For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "DialogForm").ToList()
                                              d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = txt
                                              CType(d.AcceptButton, Button).PerformClick()
                                          Next
                                      End Sub
                   t.Start()
                   Handler(f, "m_to_txt_Click")
                   t.Stop()
               End Sub)
        Assert.Equal({"П2|ГОСТ 8509-93|Уголок 63x5|2|4,81|9,62", "П3||Лист 10|1||"}, IO.File.ReadAllLines(txt))
    End Sub
End Class
