' Drives the main window's toolbar jobs through Form1's private handlers on the shared UI thread,
' using Ui.Run, Toolbar and Handler. Each test then checks the record source, frames, grids and
' child forms that the handler leaves behind. All tests share one default Form1, so a test sets or
' restores what it relies on, such as data2_RecordSource or ToolStripButton26.Enabled. Catalogue
' rows the tests need are inserted into data.mdb through Sql before the run and removed in
' Finally. Dialogs that block inside a handler are answered by a WhenOpen timer.
Imports System.Linq
Imports System.Reflection

''' <summary>
''' The main toolbar's jobs through Form1's own handlers on the running program's Form1: documents
''' (zap), the blank form (Form2), the table chooser (Form10), the bolt order (tbbb), the sketch
''' buttons, and the viewers Form3, Frm2, Form4 and the slab search Form5.
''' </summary>
Public Class ToolbarTests
    ''' <summary>
    ''' Lets reflection reach the private fields and event handlers of form instances.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Seen is emptied before every test; Ui.Run
    ''' clears only the queued answers, so the Assert.Empty(Ui.Seen) checks would otherwise see
    ''' earlier tests' boxes.
    ''' </summary>
    Public Sub New()
        Ui.Seen.Clear()
    End Sub

    ''' <summary>
    ''' The default instance that the first Ui.Run shows, so every test works on the same window and
    ''' its leftover state.
    ''' </summary>
    Private Shared Function F1() As Spec.Form1
        Return Spec.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' GetField returns Nothing for an unknown name, so a misspelt field ends in a
    ''' NullReferenceException here.
    ''' </summary>
    Private Shared Function Field(ByVal f As Object, ByVal name As String) As Object
        Return f.GetType().GetField(name, Hidden).GetValue(f)
    End Function

    ''' <summary>Runs action on the UI thread whenever a form of type T is open (from inside the program's wait loops).</summary>
    Private Shared Function WhenOpen(Of T As Form)(ByVal action As Action(Of T)) As System.Windows.Forms.Timer
        ' A Windows Forms timer ticks on the UI thread only while a message loop pumps, so it
        ' fires from inside the program's own modal or wait loop while the toolbar call is still
        ' running.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                ' Only a visible form counts, so a hidden default instance left by
                                ' an earlier test is not taken for the open one.
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                ' Stopping first makes the action run once, even if it opens or
                                ' closes forms that pump messages again.
                                tm.Stop()
                                action(f)
                            End Sub
        tm.Start()
        ' The caller disposes the timer after the handler returns, which also ends it when the
        ' form never opened.
        Return tm
    End Function

    ''' <summary>Runs SQL on the catalogue data.mdb through the program's own OleDb classes.</summary>
    Private Shared Sub Sql(ByVal text As String)
        ' Type names are resolved in the program's assembly, not in System.Data, so the SQL runs
        ' through the classes the program itself uses; GetType returns Nothing when the assembly
        ' lacks the name.
        Dim a = GetType(Spec.Form1).Assembly
        ' data.mdb is taken from the folder of the program's assembly, and the path is joined with
        ' a backslash.
        Dim cn = Activator.CreateInstance(a.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.GetDirectoryName(a.Location) & "\data.mdb")
        Dim cmd = Activator.CreateInstance(a.GetType("System.Data.OleDb.OleDbCommand"), text, cn)
        ' The types are known only at run time, so the calls go late-bound through CallByName in
        ' the order open, execute, close.
        CallByName(cn, "Open", CallType.Method)
        CallByName(cmd, "ExecuteNonQuery", CallType.Method)
        CallByName(cn, "Close", CallType.Method)
    End Sub

    <Fact>
    Public Sub HelpButtonOpensTheDocumentWithTheSystemOpener()
        Dim doc As String = Nothing
        ' sdir_ is read inside Run because the program's first form sets the folders when the
        ' first Run starts it.
        Ui.Run(Sub() doc = Spec.Module1.sdir_ & "help_AC.pdf")
        IO.File.WriteAllText(doc, "%PDF")
        Try
            Assert.Equal(doc.Replace("\", "/"), Opened(Sub() Toolbar(2)))
            Assert.Empty(Ui.Seen)
        Finally
            IO.File.Delete(doc)
        End Try
    End Sub

    <Fact>
    Public Sub MissingDocumentIsReported()
        ' Button 45: the standard from the folder of standards (sbase), which holds no such file.
        Ui.Run(Sub()
                   Spec.Module2.data2_RecordSource = "форматы"
                   Toolbar(45)
               End Sub)
        ' A Seen entry is title, colon, prompt, so the title here is "Ошибка" and the prompt names
        ' the file ending in 14098-2014.pdf; And evaluates both tests.
        Assert.Contains(Ui.Seen, Function(s) s.StartsWith("Ошибка: Не найден искомый файл справочной информации") And s.EndsWith("14098-2014.pdf"))
    End Sub

    ''' <summary>
    ''' Form2's Command1 hides the form and writes both texts to sdir_ &amp; "blank", and the second
    ''' toolbar 1 call shows them again.
    ''' </summary>
    <Fact>
    Public Sub BlankFormKeepsNumberAndPerformer()
        Dim file As String = Nothing
        Ui.Run(Sub() file = Spec.Module1.sdir_ & "blank")
        Try
            Ui.Run(Sub()
                       Toolbar(1)
                       Dim f2 = Spec.My.MyProject.Forms.Form2
                       Assert.True(f2.Visible)
                       f2.Text1.Text = "КМ-12"
                       f2.Text2.Text = "Иванов"
                       f2.Command1.PerformClick()
                       Assert.False(f2.Visible)
                       Toolbar(1)
                       Assert.Equal({"КМ-12", "Иванов"}, {Spec.My.MyProject.Forms.Form2.Text1.Text, Spec.My.MyProject.Forms.Form2.Text2.Text})
                       Spec.My.MyProject.Forms.Form2.Close()
                   End Sub)
            ' The file holds each string quoted and separated by a comma, as VB's Write statement
            ' produces.
            Assert.Equal("""КМ-12"",""Иванов""", IO.File.ReadAllText(file).Trim())
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>
    ''' The handler for toolbar 32 blocks until Form10 is answered, so the timer reads the five list
    ''' items, picks the third table and presses Command1 from inside that wait.
    ''' </summary>
    <Fact>
    Public Sub PipeButtonLoadsTheTableChosenInForm10()
        Dim items As String() = Nothing
        Ui.Run(Sub()
                   Dim tm = WhenOpen(Of Spec.Form10)(Sub(f)
                                                          items = f.List1.Items.Cast(Of String)().ToArray()
                                                          f.List1.SelectedIndex = 2
                                                          f.Command1.PerformClick()
                                                      End Sub)
                   Toolbar(32)
                   tm.Dispose()
                   ' After the choice, Form1 is enabled again and its frame, record source and
                   ' catalogue grid all belong to table index 2.
                   Assert.True(F1().Enabled)
                   Assert.Equal("Трубы электросварные из коррозийно-стойкой стали ГОСТ 11068-81", F1().Frame2.Text)
                   Assert.Equal("[трубы из нерж]", Spec.Module2.data2_RecordSource)
                   Assert.Equal("Наружный диаметр, мм", CType(F1().DBGrid2.DataSource, DataTable).Columns(0).ColumnName)
               End Sub)
        Assert.Equal(5, items.Length)
        Assert.Equal("Трубы стальные электросварные прямошовные ГОСТ 10704-91", items(0))
    End Sub

    ''' <summary>
    ''' Closing Form10 without a choice still loads a series, here the second one, and leaves ifr at
    ''' 0.
    ''' </summary>
    <Fact>
    Public Sub ClosingForm10WithoutAChoiceLoadsTheSecondSeries()
        Ui.Run(Sub()
                   Dim tm = WhenOpen(Of Spec.Form10)(Sub(f) f.Close())
                   Toolbar(58)
                   tm.Dispose()
                   Assert.Equal(0, CInt(Spec.Module2.ifr))
                   Assert.True(F1().Enabled)
                   Assert.Equal("Плиты перекрытия каналов. Серия 3.006.1-8", F1().Frame2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StudButtonLoadsTheFoundationBoltsForAStudOrder()
        Ui.Run(Sub()
                   ' The shared form's enabled state is saved and put back so later tests see it
                   ' unchanged.
                   Dim was = F1().ToolStripButton26.Enabled
                   ' Button 26 is enabled by a passed key check.
                   F1().ToolStripButton26.Enabled = True
                   Handler(F1(), "Command13_Click")
                   F1().ToolStripButton26.Enabled = was
                   ' Only shp is checked for a stud order, and ibut records button 26.
                   Assert.Equal({False, True, False, False}, {F1().bolt.Checked, F1().shp.Checked, F1().ga.Checked, F1().sha.Checked})
                   Assert.Equal(26, CInt(Spec.Module1.ibut))
                   Assert.Contains("( Заказ шпилек )", F1().Frame2.Text)
                   Assert.Equal("Масса шпильки, кг", CType(F1().DBGrid2.DataSource, DataTable).Columns(5).ColumnName)
               End Sub)
    End Sub

    ''' <summary>
    ''' With button 26 disabled, Command14 changes neither the record source nor the ga check box.
    ''' </summary>
    <Fact>
    Public Sub BoltButtonsLoadNothingWithoutAKey()
        Ui.Run(Sub()
                   Spec.Module2.data2_RecordSource = "форматы"
                   Dim was = F1().ToolStripButton26.Enabled
                   F1().ToolStripButton26.Enabled = False
                   F1().ga.Checked = False
                   Handler(F1(), "Command14_Click")
                   F1().ToolStripButton26.Enabled = was
                   Assert.Equal("форматы", Spec.Module2.data2_RecordSource)
                   Assert.False(F1().ga.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub SketchButtonShowsItsSketch()
        Ui.Run(Sub()
                   Handler(F1(), "tsb5_Click")
                   Assert.True(F1().P1.Visible)
                   ' tsb5 asks for sketch 4, which then hands the next click sketch 5.
                   Assert.Equal(5S, CShort(Field(F1(), "ivd")))
               End Sub)
    End Sub

    <Fact>
    Public Sub EmbeddedPartsPickerLoadsTheChosenSeries()
        Ui.Run(Sub()
                   ' Toolbar 40 shows Form3 with VS1 and disables Form1 until Image1 is clicked,
                   ' which loads the 401_418 query and the z1.wmf drawing.
                   Toolbar(40)
                   Dim f3 = Spec.My.MyProject.Forms.Form3
                   Assert.True(f3.Visible And f3.VS1.Visible)
                   Assert.False(F1().Enabled)
                   Handler(f3, "Image1_Click")
                   Assert.True(F1().Enabled)
                   Assert.False(f3.Visible)
                   Assert.Equal("select * from [Закладные 401_418]", Spec.Module2.data2_RecordSource)
                   Assert.Equal("z1.wmf", Spec.Module1.szac)
                   Assert.True(F1().Frame3.Visible)
               End Sub)
        Assert.Empty(Ui.Seen)
    End Sub

    ''' <summary>With the metal windows catalogue, the mouse over the spec grid hides the window
    ''' drawing (Frame3) and gives the grid its full width; over the catalogue the drawing comes back.</summary>
    <Fact>
    Public Sub MouseOverTheSpecGridHidesTheWindowDrawing()
        Ui.Run(Sub()
                   Toolbar(43)
                   Dim narrow = F1().DBGrid1.Width
                   ' OnMouseMove is protected, so it is invoked through reflection to raise
                   ' MouseMove as a cursor move over the grid would.
                   GetType(Control).GetMethod("OnMouseMove", Hidden).Invoke(F1().DBGrid1, {New MouseEventArgs(MouseButtons.None, 0, 20, 20, 0)})
                   Assert.False(F1().Frame3.Visible)
                   Assert.True(F1().DBGrid1.Width > narrow)
                   GetType(Control).GetMethod("OnMouseMove", Hidden).Invoke(F1().DBGrid2, {New MouseEventArgs(MouseButtons.None, 0, 20, 20, 0)})
                   Assert.Equal({True, narrow}, {F1().Frame3.Visible, F1().DBGrid1.Width})
               End Sub)
    End Sub

    <Fact>
    Public Sub SchemeButtonShowsTheSchemeInForm3()
        Ui.Run(Sub()
                   ' Toolbar 57 picks a catalogue that enables the scheme button 12, which then
                   ' opens Form3 modally over a disabled Form1.
                   Toolbar(57)
                   Assert.True(F1().ToolStripButton12.Enabled)
                   Toolbar(12)
                   Dim f3 = Spec.My.MyProject.Forms.Form3
                   Assert.Equal("Плиты тротуарные", f3.Text)
                   Assert.True(f3.Visible)
                   Assert.False(F1().Enabled)
                   Handler(f3, "Image1_Click")
                   Assert.True(F1().Enabled)
               End Sub)
        Assert.Empty(Ui.Seen)
    End Sub

    <Fact>
    Public Sub SchemeButtonShowsTheSchemeInFrm2()
        Ui.Run(Sub()
                   Toolbar(65)
                   Toolbar(12)
                   Dim f = Spec.My.MyProject.Forms.Frm2
                   Assert.Equal("Ступени сборные железобетонные", f.Text)
                   Assert.True(f.Visible)
                   Assert.False(F1().Enabled)
                   Handler(f, "Image1_Click")
                   Assert.True(F1().Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub StandardButtonShowsTheWindowsNoteInForm4()
        ' The window catalogue gets one row so that the standard button has something to show;
        ' Finally deletes every row of that table.
        Sql("insert into [окна металлические] (Марка) values ('ОМ1')")
        Try
            Ui.Run(Sub()
                       Toolbar(43)
                       Toolbar(14)
                       Dim f4 = Spec.My.MyProject.Forms.Form4
                       Assert.True(f4.Visible)
                       Assert.False(F1().Enabled)
                       f4.Close()
                       Assert.True(F1().Enabled)
                   End Sub)
        Finally
            Sql("delete from [окна металлические]")
        End Try
    End Sub

    <Fact>
    Public Sub SlabSearchFindsTheFirstSlabAndGoesToIt()
        Sql("insert into [Панели железобетонные ПК] (марка, [l, мм], [b, мм]) values ('ПК63.12', 6280, 1200), ('ПК72.12', 7180, 1200)")
        Try
            Ui.Run(Sub()
                       ' No catalogue shown yet, as at start, and the span typed with a decimal comma.
                       Spec.Module2.data2_RecordSource = Nothing
                       Toolbar(11)
                       Dim f5 = Spec.My.MyProject.Forms.Form5
                       ' The two queued answers go to the two input boxes in order. Span 6,9 lists
                       ' only ПК72.12 at l = 7180, and span 6 below lists only ПК63.12 at l =
                       ' 6280.
                       Ui.Answer("6,9", "150")
                       f5.Command1.PerformClick()
                       Assert.Equal({"Плита ПК72.12 ( l,мм = 7180    b,мм = 1200 )"}, f5.List1.Items.Cast(Of String)().ToArray())
                       Spec.Module2.data2_RecordSource = "[Плиты тротуарные]"
                       Toolbar(11)
                       ' Form5 takes Form1's place on screen while it is open, whatever catalogue
                       ' was shown before.
                       Assert.True(f5.Visible And Not F1().Visible)
                       Ui.Answer("6", "150")
                       f5.Command1.PerformClick()
                       Assert.Equal({"Плита ПК63.12 ( l,мм = 6280    b,мм = 1200 )"}, f5.List1.Items.Cast(Of String)().ToArray())
                       f5.List1.SelectedIndex = 0
                       f5.Command2.PerformClick()
                       ' Command2 closes the search, sets ibut to 56 and moves the catalogue grid
                       ' to the chosen slab's row 0.
                       Assert.True(F1().Visible And Not f5.Visible)
                       Assert.Equal(56, CInt(Spec.Module1.ibut))
                       Assert.Equal(0, F1().DBGrid2.CurrentCell.RowIndex)
                       ' The search turns the scheme button on; this table has no scheme.
                       Toolbar(12)
                       Assert.True(F1().Enabled)
                   End Sub)
        Finally
            Sql("delete from [Панели железобетонные ПК]")
        End Try
    End Sub
End Class
