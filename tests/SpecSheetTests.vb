Imports System.Linq
Imports System.Reflection

''' <summary>The spec sheet: the program's own .spc text format through save and open.</summary>
Public Class SpecSheetTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Three rows saved as a.spc come back when a.spc is opened on a new sheet, and a.spc heads the recent files.</summary>
    <Fact>
    Public Sub SavedRowsComeBackWhenTheFileIsOpened()
        Dim spc = IO.Path.Combine(IO.Path.GetTempPath(), "spec_sheet_" & Guid.NewGuid().ToString("N") & ".spc")
        Dim rows As String() = Nothing
        Dim recent As String = "", note As String = "", warned As Integer
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 4
                   For r = 0 To 2
                       f.DBGrid1(0, r).Value = "П" & r
                       f.DBGrid1(2, r).Value = "Уголок 50x5"
                       f.DBGrid1(3, r).Value = CStr(r + 1)
                   Next
                   f.DBGrid1(5, 0).Value = "ООО ""Завод"""
                   GetType(Spec.Form1).GetField("sf", Hidden).SetValue(f, spc)
                   Handler(f, "ToolStripButton5_Click")
                   recent = f.f1.Text
                   ' The current cell is a part's filled A cell: the load's cells raise no warning about
                   ' editing a part.
                   f.DBGrid1.RowCount = 1
                   f.DBGrid1.RowCount = 2
                   f.DBGrid1(6, 0).Value = "500"
                   f.DBGrid1.CurrentCell = f.DBGrid1(6, 0)
                   Dim g = f
                   GetType(Spec.Form1).GetField("s_sf", Hidden).SetValue(g, spc)
                   Ui.Answer("No")
                   Dim n = Ui.Seen.Count
                   Handler(g, "of1_Click")
                   warned = Ui.Seen.Skip(n).Count(Function(t) t.StartsWith("Детали"))
                   rows = Enumerable.Range(0, 3).Select(Function(r) CStr(g.DBGrid1(0, r).Value & "|" & g.DBGrid1(2, r).Value & "|" & g.DBGrid1(3, r).Value)).ToArray()
                   note = g.DBGrid1(5, 0).Value & ""
               End Sub)
        Assert.Equal({"П0|Уголок 50x5|1", "П1|Уголок 50x5|2", "П2|Уголок 50x5|3"}, rows)
        ' A double quote would split its field on reading; it comes back as an apostrophe.
        Assert.Equal("ООО 'Завод'", note)
        Assert.Equal(0, warned)
        Assert.Equal(spc, recent)
    End Sub
    ''' <summary>A file opened through the dialog, then the dialog cancelled: the sheet keeps its
    ''' edit. A save whose copy to the file, or whose temp file, fails raises the error and does not
    ''' list or overwrite the file.</summary>
    <Fact>
    Public Sub CancelledOpenAndFailedSaveLeaveTheSheetAndList()
        Dim spc = IO.Path.Combine(IO.Path.GetTempPath(), "spec_sheet_" & Guid.NewGuid().ToString("N") & ".spc")
        Dim bad = IO.Path.Combine(IO.Path.GetTempPath(), "no_" & Guid.NewGuid().ToString("N"), "b.spc")
        Dim kept As String = "", recent As String = "", saved As String = "", failed As Boolean, unwritten As Boolean
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 2
                   f.DBGrid1(0, 0).Value = "П1"
                   GetType(Spec.Form1).GetField("sf", Hidden).SetValue(f, spc)
                   Handler(f, "ToolStripButton5_Click")
                   GetType(Spec.Form1).GetField("s_sf", Hidden).SetValue(f, "")
                   GetType(Spec.Form1).GetField("iof", Hidden).SetValue(f, CShort(0))
                   For Each file In {spc, Nothing}
                       f.DBGrid1(0, 0).Value = "П2"
                       Ui.Answer("No")
                       Choose(f.CD1Open, file)
                       Handler(f, "of1_Click")
                   Next
                   kept = f.DBGrid1(0, 0).Value & ""
                   GetType(Spec.Form1).GetField("sf", Hidden).SetValue(f, bad)
                   Try
                       Handler(f, "ToolStripButton5_Click")
                   Catch ex As TargetInvocationException
                       failed = True
                   End Try
                   recent = f.f1.Text
                   ' The temp file held by another reader: the save raises and leaves the file as it was.
                   saved = IO.File.ReadAllText(spc)
                   GetType(Spec.Form1).GetField("sf", Hidden).SetValue(f, spc)
                   Using held As New IO.FileStream(Spec.Module1.stempdir_ & "spec.mdb", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                       Try
                           Handler(f, "ToolStripButton5_Click")
                       Catch ex As TargetInvocationException
                           unwritten = True
                       End Try
                   End Using
               End Sub)
        Assert.Equal("П2", kept)
        Assert.True(failed)
        Assert.Equal(spc, recent)
        Assert.True(unwritten)
        Assert.Equal(saved, IO.File.ReadAllText(spc))
    End Sub
    ''' <summary>"?" typed into column 5 of the row entered gives quantity × unit mass ("0,5" read with a comma).</summary>
    <Fact>
    Public Sub QuestionMarkInTheTotalGivesQuantityTimesUnitMass()
        Dim total As String = ""
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 2
                   f.DBGrid1(3, 0).Value = "3"
                   f.DBGrid1(4, 0).Value = "0,5"
                   f.DBGrid1.CurrentCell = f.DBGrid1(5, 0)
                   f.DBGrid1(5, 0).Value = "?"
                   total = CStr(f.DBGrid1(5, 0).Value)
               End Sub)
        Assert.Equal("1.5", total.Replace(",", "."))
    End Sub
    ''' <summary>A row range set with Command4/Command5 whose start is past its end is refused by the rebar total.</summary>
    <Fact>
    Public Sub RangeStartingPastItsEndIsRefused()
        Dim seen As String = ""
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 4
                   For r = 0 To 2
                       f.DBGrid1(2, r).Value = "Ø12 A400 l=3000"
                   Next
                   f.DBGrid1.CurrentCell = f.DBGrid1(2, 2)
                   Handler(f, "Command4_Click")
                   f.DBGrid1.CurrentCell = f.DBGrid1(2, 0)
                   Handler(f, "Command5_Click")
                   Dim n = Ui.Seen.Count
                   Handler(f, "Command6_Click")
                   seen = String.Join("|", Ui.Seen.Skip(n)) & "|" & f.Command4.Text & f.Command5.Text
               End Sub)
        Assert.Contains("Правильно задайте строки !", seen)
        Assert.EndsWith("| 3.... 1", seen)
    End Sub
    ''' <summary>Toolbar 8 deletes the current spec row, toolbar 9 inserts a blank row above it.</summary>
    <Fact>
    Public Sub ToolbarDeletesAndInsertsRows()
        Dim after As String = ""
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 4
                   For r = 0 To 2
                       f.DBGrid1(0, r).Value = "П" & r
                   Next
                   Handler(f, "DBGrid1_GotFocus")
                   For Each b In {8, 9}
                       f.DBGrid1.CurrentCell = f.DBGrid1(0, 1)
                       Toolbar(b)
                       after &= String.Join(",", Enumerable.Range(0, f.DBGrid1.RowCount - 1).Select(Function(r) CStr(f.DBGrid1(0, r).Value & ""))) & ";"
                   Next
               End Sub)
        Assert.Equal("П0,П2;П0,,П2;", after)
    End Sub
    ''' <summary>Command1 copies a row, Command2 pastes it over another, Command3 gives that row back.</summary>
    <Fact>
    Public Sub CopyPasteAndUndoARow()
        Dim states As String = ""
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 3
                   f.DBGrid1(0, 0).Value = "П1"
                   f.DBGrid1(0, 1).Value = "П2"
                   f.DBGrid1.CurrentCell = f.DBGrid1(0, 0)
                   Handler(f, "Command1_Click")
                   f.DBGrid1.CurrentCell = f.DBGrid1(0, 1)
                   For Each c In {"Command2_Click", "Command3_Click"}
                       Handler(f, c)
                       states &= f.DBGrid1(0, 1).Value & ";"
                   Next
               End Sub)
        Assert.Equal("П1;П2;", states)
    End Sub
    ''' <summary>Saving an existing file first keeps it as .sp0; the reserve menu lists the copy and opens it.</summary>
    <Fact>
    Public Sub SecondSaveKeepsAReserveCopyThatTheMenuOpens()
        Dim spc = IO.Path.Combine(IO.Path.GetTempPath(), "spec_sheet_" & Guid.NewGuid().ToString("N") & ".spc")
        Dim opened As String = ""
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.DBGrid1.RowCount = 2
                   f.DBGrid1(0, 0).Value = "П1"
                   GetType(Spec.Form1).GetField("sf", Hidden).SetValue(f, spc)
                   Handler(f, "ToolStripButton5_Click")
                   f.DBGrid1(0, 0).Value = "П2"
                   Handler(f, "ToolStripButton5_Click")
                   ' A third save the same day goes to a rotating copy and leaves .sp0 as it was.
                   f.DBGrid1(0, 0).Value = "П3"
                   Handler(f, "ToolStripButton5_Click")
                   Handler(f, "m_save_rezerv_DropDownOpening")
                   Ui.Answer("Yes", "No")
                   Handler(f, "m_save_r0_Click")
                   opened = f.DBGrid1(0, 0).Value & ""
               End Sub)
        Assert.True(IO.File.Exists(IO.Path.ChangeExtension(spc, ".sp0")))
        Assert.Equal("П1", opened)
    End Sub
    ''' <summary>An older Jet-format spec file (here the SQLite file of src/spec.sql) opens into the grid in "por" order.</summary>
    <Fact>
    Public Sub OlderFormatFileOpens()
        Dim old = IO.Path.Combine(IO.Path.GetTempPath(), "spec_old_" & Guid.NewGuid().ToString("N") & ".spc")
        Dim sql = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/spec.sql")) &
                  "INSERT INTO спецификация VALUES ('П2','ГОСТ 8509-93','Уголок 50x5','2','3.77','','','','','',2);" &
                  "INSERT INTO спецификация VALUES ('П1','ГОСТ 8509-93','Уголок 63x5','1','4.81','','','','','',1);"
        Dim make = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("sqlite3", """" & old & """") With {.UseShellExecute = False, .RedirectStandardInput = True})
        make.StandardInput.Write(sql)
        make.StandardInput.Close()
        make.WaitForExit()
        Dim rows As String = ""
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   GetType(Spec.Form1).GetField("s_sf", Hidden).SetValue(f, old)
                   Ui.Answer("No")
                   Handler(f, "of1_Click")
                   GetType(Spec.Form1).GetField("s_sf", Hidden).SetValue(f, "")
                   rows = f.DBGrid1(0, 0).Value & "," & f.DBGrid1(2, 0).Value & ";" & f.DBGrid1(0, 1).Value & "," & f.DBGrid1(4, 1).Value
               End Sub)
        Assert.Equal("П1,Уголок 63x5;П2,3.77", rows)
    End Sub
    ''' <summary>The recent files written to spec.mnu at closing come back into f1–f5 at the next start.</summary>
    <Fact>
    Public Sub RecentFilesComeBackAtStart()
        Dim recent As String = ""
        Ui.Run(Sub()
                   Dim f As New Spec.Form1()
                   FileOpen(1, Spec.Module1.stempdir_ & "spec.mnu", OpenMode.Output)
                   WriteLine(1, "/w/a.spc", "/w/b.spc", "", "", "")
                   FileClose(1)
                   f.GetType().GetMethod("Form1_Activated", Hidden).Invoke(f, {f, EventArgs.Empty})
                   recent = f.f1.Text & "," & f.f2.Text
               End Sub)
        Assert.Equal("/w/a.spc,/w/b.spc", recent)
    End Sub
End Class
