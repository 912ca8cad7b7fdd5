Imports System.Linq
Imports Mono.Data.Sqlite

''' <summary>
''' A catalogue item added to the spec as the user adds it: rows put into data.mdb, the catalogue's
''' toolbar button, a click on the catalogue row, a double-click, the prompts answered; the item
''' becomes the current row of DBGrid1 and the cursor moves on to the next one.
''' </summary>
Public Class AddToSpecTests

    ''' <summary>Puts the rows into a table of data.mdb, clicks toolbar button n and then runs the
    ''' test; the rows are taken out again afterwards.</summary>
    Private Shared Sub WithCatalogue(ByVal table As String, ByVal rows As Object()(), ByVal n As Integer, ByVal test As Action(Of Spec.Form1))
        Dim db = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Spec.Form1).Assembly.Location), "data.mdb")
        Using cn As New SqliteConnection("Data Source=" & db)
            cn.Open()
            For Each row In rows
                Using cmd As New SqliteCommand("insert into [" & table & "] values (" & String.Join(", ", row.Select(Function(v, i) "@p" & i)) & ")", cn)
                    For i = 0 To row.Length - 1
                        cmd.Parameters.AddWithValue("@p" & i, row(i))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Try
            Ui.Run(Sub()
                       Dim f = Spec.My.MyProject.Forms.Form1
                       f.DBGrid1.RowCount = 1
                       f.DBGrid1.CurrentCell = f.DBGrid1(0, 0)
                       Toolbar(n)
                       test(f)
                   End Sub)
        Finally
            Using cn As New SqliteConnection("Data Source=" & db)
                cn.Open()
                Using cmd As New SqliteCommand("delete from [" & table & "]", cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Try
    End Sub

    ''' <summary>Clicks catalogue row k, double-clicks it with the answers queued and returns the
    ''' spec row that it filled: columns 1 to 5, numbers with a decimal point.</summary>
    Private Shared Function Add(ByVal f As Spec.Form1, ByVal k As Integer, ByVal ParamArray answers As String()) As String
        Dim j = If(f.DBGrid1.CurrentCell Is Nothing, 0, f.DBGrid1.CurrentCell.RowIndex)
        f.DBGrid2.CurrentCell = f.DBGrid2(0, k)
        Ui.Answer(answers)
        Handler(f, "DBGrid2_MouseDoubleClick", f.DBGrid2, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Return String.Join("|", Enumerable.Range(1, 5).Select(Function(c) If(c < 3, CStr(f.DBGrid1(c, j).Value), CStr(f.DBGrid1(c, j).Value).Replace(",", "."))))
    End Function

    <Fact>
    Public Sub EqualAngleByLengthAndQuantityThenASecondItemOnTheNextRow()
        WithCatalogue("уголок", {New Object() {50, 5, 3.77}, New Object() {63, 6, 5.72}}, 18,
                      Sub(f)
                          Assert.Equal("ГОСТ 8509-93|Уголок 50x5  l=6000|4|22.62|90.5", Add(f, 0, "No", "6000", "4"))
                          Assert.Equal(1, f.DBGrid1.CurrentCell.RowIndex)
                          Assert.Equal("ГОСТ 8509-93|Уголок 63x6, м|12.0|5.72|68.6", Add(f, 1, "Yes", "12"))
                          Assert.Equal({2, 3}, {f.DBGrid1.CurrentCell.RowIndex, f.DBGrid1.RowCount})
                      End Sub)
    End Sub

    ''' <summary>A-III rebar: by length and count, then with Check1 the count from the span and the step.</summary>
    <Fact>
    Public Sub RebarByLengthAndCountAndByStep()
        WithCatalogue("арматура", {New Object() {12, 1.131, 0.888}}, 25,
                      Sub(f)
                          Assert.Equal("ГОСТ 5781-82|12-A-III   l=3000|10|2.66|26.6", Add(f, 0, "No", "3000", "10"))
                          f.Check1.CheckState = CheckState.Checked
                          Assert.Equal("ГОСТ 5781-82|12-A-III   l=3000| 16|2.66|42.6", Add(f, 0, "No", "3000", "3000", "200"))
                          f.Check1.CheckState = CheckState.Unchecked
                      End Sub)
    End Sub

    ''' <summary>A bar bent by a sketch of P1: entering each of its boxes A, B and C selects the
    ''' size there, and the double-click writes the sizes into the row's A, B, C and Тип, the length
    ''' being their sum; the spec grid has no current cell, as after the program's start.</summary>
    <Fact>
    Public Sub RebarBySketchSizes()
        WithCatalogue("арматура", {New Object() {12, 1.131, 0.888}}, 25,
                      Sub(f)
                          f.tsb2.PerformClick()
                          f.Text4.Text = "1000" : f.Text5.Text = "500" : f.Text6.Text = "250"
                          For Each b In {f.Text4, f.Text5, f.Text6}
                              b.SelectionStart = b.Text.Length
                              b.Focus()
                              Application.DoEvents()
                              Assert.Equal(b.Text, b.SelectedText)
                          Next
                          f.DBGrid1.CurrentCell = Nothing
                          Dim row = Add(f, 0, "2")
                          f.P1.Visible = False
                          Assert.Equal({"12-A-III   l=1750", "2"}, row.Split("|"c).Skip(1).Take(2))
                          Assert.Equal("1000|500|250| 2", String.Join("|", Enumerable.Range(6, 4).Select(Function(c) CStr(f.DBGrid1(c, 0).Value))))
                      End Sub)
    End Sub

    ''' <summary>Foundation bolts: an ordered bolt of execution 2, then a stud, a nut and a washer
    ''' chosen from the grid's context menu (a new sheet after two rows: the demo allows three).</summary>
    <Fact>
    Public Sub FoundationBoltStudNutAndWasher()
        WithCatalogue("Болты фундаментные", {New Object() {"1", 20, 800, 100, 2.5, 2.1, 0.06, 0.03}}, 26,
                      Sub(f)
                          Assert.Equal("ГОСТ 24379.1-2012|Болт 1.2.M20x800 ВСт3пс2|4|2.50|10.00", Add(f, 0, "2", "4"))
                          f.shp.PerformClick()
                          Assert.Equal("ГОСТ 24379.1-2012|Шпилька 1.M20x800 Ст3пc2|2|2.10|4.20", Add(f, 0, "1", "2"))
                          f.DBGrid1.RowCount = 1
                          f.DBGrid1.CurrentCell = f.DBGrid1(0, 0)
                          f.ga.PerformClick()
                          Assert.Equal("ГОСТ ISO 4032-2014|Гайка M20|8|0.06|0.48", Add(f, 0, "8"))
                          f.sha.PerformClick()
                          Assert.Equal("ГОСТ 24379.1-2012|Шайба M20|8|0.03|0.24", Add(f, 0, "8"))
                      End Sub)
    End Sub
End Class
