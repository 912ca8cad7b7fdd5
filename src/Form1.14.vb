Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.IO
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	Public WithEvents Command11 As System.Windows.Forms.Button


    Public WithEvents m_kolz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_kolz1 As System.Windows.Forms.ToolStripMenuItem

    Public WithEvents rezrv As ToolStripMenuItem

    Private Sub DBGrid2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBGrid2.CellContentClick

    End Sub

    Private Sub of1_Click(sender As Object, e As EventArgs) Handles of1.Click
        Dim j As Short
        Dim i As Short
        Dim k As Short
        Dim k1 As Short
        Dim sf1 As String
        Dim isd2 As Object
        Dim colo As Integer
        Dim s2 As String
        ' сохр.
        k1 = 0
        ' Answering Yes saves through the save handler and then leaves without opening anything;
        ' Cancel leaves at once.
        k = MsgBox("Сохранить текущие данные ?", (MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question), "Открытие файла")
        If k = MsgBoxResult.Cancel Then GoTo m9
        If k = MsgBoxResult.Yes Then
            k1 = 1
            Call ToolStripButton5_Click(ToolStripButton5, New System.EventArgs())
        End If
        If k1 = 1 Then GoTo m9

        If iof = 0 And s_sf = "" Then
            On Error GoTo x1
            CD1Open.Title = "Открытие файла"
            CD1Save.Title = "Открытие файла"
            CD1Open.Filter = "спецификации (*.spc)|*.spc"
            ' A failure while the dialog is shown jumps to x1, which skips loading and goes
            ' straight to the recalculation at m3; a cancelled dialog opens nothing.
            If CD1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then GoTo m9
            CD1Save.FileName = CD1Open.FileName
            sf1 = CD1Open.FileName
            If sf1 = "" Then GoTo m9
            sf = sf1
        End If
        If iof = 1 Then sf = f1.Text
        If iof = 2 Then sf = f2.Text
        If iof = 3 Then sf = f3.Text
        If iof = 4 Then sf = f4.Text
        If iof = 5 Then sf = f5.Text
        ' s_sf is applied last, so it overrides both the dialog result and the recent-file choice.
        If s_sf <> "" Then sf = s_sf
        On Error GoTo x2
        ' The cells the load fills are no user edits, so DBGrid1_CellValueChanged warns of none.
        b_det = True
        ' The source is always copied into the temp folder first, and both formats are read from
        ' that copy.
        FileCopy(sf, (stempdir_ + "spec.mdb"))
        Me.Text = "ZENMETRO-Спецификация - (" & sf & ")"
        FileOpen(1, (stempdir_ & "spec.mdb"), OpenMode.Input)
        Input(1, s2)
        FileClose(1)
        ' Files that fail this header check are read as a Jet database; their two values for
        ' m_kolz and m_kolz1 come from a side file named after the source with an underscore
        ' appended, and if that file is missing x3 resumes at m2 with the menu texts unchanged.
        If VB.Left(s2, 14) <> "ZENMETRO_spec_" Then
            On Error GoTo x3
            FileOpen(1, (sf & "_"), OpenMode.Input)
            Input(1, s2)
            m_kolz.Text = s2
            Input(1, s2)
            m_kolz1.Text = s2
            FileClose(1)
        Else
            GoTo Label1
        End If
m2:
        On Error GoTo 0

        ' стандартный
        Dim SqlCon1 As OleDb.OleDbConnection
        SqlCon1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & stempdir & "\spec.mdb")
        data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por"

        DT1.Clear()
        SqlCom1 = New OleDb.OleDbCommand(data1_RecordSource, SqlCon1)
        On Error GoTo x5
        SqlCon1.Open()
        DA = New OleDbDataAdapter(SqlCom1)
        DA.Fill(DT1)
        dgv1.DataSource = DT1
        SqlCon1.Close()
        On Error GoTo 0
        ' Cells are copied by position, so DBGrid1 must have no more columns than the ten selected
        ' fields.
        DBGrid1.RowCount = dgv1.RowCount
        For i = 0 To DBGrid1.RowCount - 1
            For j = 0 To DBGrid1.ColumnCount - 1
                DBGrid1(j, i).Value = dgv1(j, i).Value
            Next
        Next
        GoTo m3
Label1:
        'стандартный
        FileOpen(1, (stempdir_ & "spec.mdb"), OpenMode.Input)
        Input(1, s2)
        ' The stored count includes the grid's trailing new row, and the loop bound is fixed from
        ' it before i is reused as the counter: a count of 4 loads rows 0 to 2.
        Input(1, i)
        DBGrid1.RowCount = i
        For i = 0 To i - 2
            ' Only one colour is stored per row; it is applied to all ten cells, and 0 turns them
            ' white.
            Input(1, colo)
            For j = 0 To 9
                Input(1, s2)
                ' Write and WriteLine store null and error values as these tokens; they are turned
                ' back into empty cells.
                If s2 <> "#NULL#" And s2 <> "#ERROR 448#" Then
                    DBGrid1(j, i).Value = s2
                Else
                    DBGrid1(j, i).Value = ""
                End If
                If colo <> 0 Then
                    DBGrid1(j, i).Style.BackColor = ColorTranslator.FromWin32(colo)
                Else
                    DBGrid1(j, i).Style.BackColor = Color.White
                End If
            Next
        Next
        ' Everything after the rows is read in exactly the order the save handler writes it; any
        ' change to one side must be made on the other.
        Input(1, s2)
        m_kolz.Text = s2
        Input(1, s2)
        m_kolz1.Text = s2
        Input(1, i)
        DBGrid1.Columns.Item(0).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(1).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(2).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(3).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(4).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(5).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(6).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(7).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(8).Width = i
        Input(1, i)
        DBGrid1.Columns.Item(9).Width = i
        Input(1, s2)
        m_vpi.Text = s2
        Input(1, s2)
        If s2 = "-" Then m_lmax.Checked = False Else m_lmax.Checked = True
        For j = 1 To 20
            Input(1, spar_upg(j))
            Input(1, spar_upv(j))
            Input(1, spar_ukr(j))
            Input(1, spar_ukm(j))
            Input(1, spar_upg_p(j))
            Input(1, spar_upv_p(j))
        Next
        Input(1, i)
        Input(1, j)
        dgv_upg.RowCount = i
        dgv_upg.ColumnCount = j

        For i = 0 To dgv_upg.RowCount - 1
            Input(1, colo)
            For j = 0 To dgv_upg.ColumnCount - 1
                Input(1, s2)
                If s2 <> "#NULL#" And s2 <> "#ERROR 448#" Then
                    dgv_upg(j, i).Value = s2
                Else
                    dgv_upg(j, i).Value = ""
                End If
                If colo <> 0 Then
                    dgv_upg(j, i).Style.BackColor = ColorTranslator.FromWin32(colo)
                Else
                    dgv_upg(j, i).Style.BackColor = Color.White
                End If
            Next
        Next
        ' Read into an Object so the Boolean written by WriteLine converts when assigned to
        ' Checked.
        Input(1, isd2)
        CheckBox1.Checked = isd2
        ' Files written without the trailing backup index fail here; x4 resumes at FileClose and
        ' irezerv keeps its value.
        On Error GoTo x4
        Input(1, irezerv)
        FileClose(1)
m3:
        On Error GoTo 0
        b_det = False
        ' Every successful load, from either format, ends by running the Command11 handler.
        Call Command11_Click(Command11, New System.EventArgs())
m9:
        Exit Sub
x1:
        Resume m3
x2:
        MsgBox(Err.Description + " " + "Ошибка открытия файла " + stempdir_ & "spec.mdb", MsgBoxStyle.Critical, "Сообщение")
        sf = ""
        b_det = False
        ' FreeFile returns 2 only while handle 1 is still open, so the handle is closed before
        ' leaving.
        If FreeFile() = 2 Then FileClose(1)
        On Error GoTo 0
        Exit Sub
x3:
        Resume m2
x4:
        Resume Next
x5:
        SqlCon1.Close()
        b_det = False
        Throw Err.GetException()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        ' With no current path, ToolStripButton6_Click is called first; if sf is still empty, as
        ' after a cancelled dialog, nothing is saved.
        If sf = "" Then Call ToolStripButton6_Click(ToolStripButton5, New System.EventArgs())
        If sf = "" Then Exit Sub
        data1_RecordSource = "спецификация"

        Dim i As Short
        Dim j As Short
        Dim sd1 As Date
        ' обновление текст.
        On Error GoTo m4
        ' Backups are made only for an existing file, and never when b_so1b is set.
        If Not File.Exists(sf) Or b_so1b Then GoTo m2
        sd1 = File.GetLastWriteTime(sf)
        If File.Exists(VB.Left(sf, Len(sf) - 4) + ".sp0") Then
            ' Only the day of the month is compared: with today the 15th and the file last written
            ' on the 14th, and .sp0 holding an older timestamp, .sp0 is replaced by the current
            ' file; otherwise the rotating backup below is used.
            If Not (Math.Abs(DateAndTime.Day(Today) - DateAndTime.Day(sd1)) >= 1 And sd1 <> File.GetLastWriteTime(VB.Left(sf, Len(sf) - 4) + ".sp0")) Then GoTo m1
        End If
        On Error GoTo x1
        ' Errors here, such as deleting a missing .sp0, are skipped by x1 so the copy still runs.
        FileSystem.Kill(VB.Left(sf, Len(sf) - 4) + ".sp0")
        FileSystem.FileCopy(sf, VB.Left(sf, Len(sf) - 4) + ".sp0")
        GoTo m2
m1:
        ' rezrv.Text sets how many rotating backups are kept; 0 or non-numeric text disables them.
        If Val(rezrv.Text) <> 0 Then
            On Error GoTo x1
            ' Rotating slots start at 1: slot 0 would overwrite the day's .sp0 copy made above.
            If irezerv < 1 Then irezerv = 1
            ' The suffix is the last digit of Str(irezerv): 3 gives ".sp3", 12 gives ".sp2". A
            ' backup whose timestamp already equals the file's is left alone and not advanced.
            If sd1 = File.GetLastWriteTime(VB.Left(sf, Len(sf) - 4) + ".sp" + VB.Right(Str(irezerv), 1)) Then GoTo m2
            FileSystem.Kill(VB.Left(sf, Len(sf) - 4) + ".sp" + VB.Right(Str(irezerv), 1))
            FileSystem.FileCopy(sf, VB.Left(sf, Len(sf) - 4) + ".sp" + VB.Right(Str(irezerv), 1))
            irezerv = irezerv + 1
            ' With rezrv at 3, irezerv runs 1, 2, 3, 1, so at most three rotating files are
            ' reused.
            If irezerv > Val(rezrv.Text) Then irezerv = 1
        End If
m2:
        ' The text format is built in the temp file and then copied over sf, so sf is only
        ' replaced once the whole file has been written. A failed write or copy
        ' closes the temp file at x2 and raises its error to the caller.
        On Error GoTo x2
        FileOpen(1, (stempdir_ & "spec.mdb"), OpenMode.Output)
        WriteLine(1, "ZENMETRO_spec_SP_1.10.0")
        WriteLine(1, DBGrid1.RowCount)
        ' The trailing new row is not saved, yet the count written above includes it, which is
        ' what the loader's RowCount - 2 bound expects.
        For i = 0 To DBGrid1.RowCount - 2
            ' Only column 0's colour is saved for each row.
            WriteLine(1, ColorTranslator.ToWin32(DBGrid1(0, i).Style.BackColor))
            For j = 0 To 9
                If IsDBNull(DBGrid1(j, i).Value) Then
                    WriteLine(1, "")
                ElseIf TypeOf DBGrid1(j, i).Value Is String Then
                    ' WriteLine does not double a quote inside the text, so Input would split the
                    ' field there; a double quote is saved as an apostrophe.
                    WriteLine(1, Replace(DBGrid1(j, i).Value, Chr(34), Chr(39)))
                Else
                    WriteLine(1, DBGrid1(j, i).Value)
                End If
            Next
        Next
        WriteLine(1, m_kolz.Text)
        WriteLine(1, m_kolz1.Text)
        For i = 0 To 9
            WriteLine(1, DBGrid1.Columns.Item(i).Width)
        Next
        WriteLine(1, m_vpi.Text)
        If m_lmax.Checked = True Then
            WriteLine(1, "+")
        Else
            WriteLine(1, "-")
        End If
        For j = 1 To 20
            WriteLine(1, spar_upg(j))
            WriteLine(1, spar_upv(j))
            WriteLine(1, spar_ukr(j))
            WriteLine(1, spar_ukm(j))
            WriteLine(1, spar_upg_p(j))
            WriteLine(1, spar_upv_p(j))
        Next
        WriteLine(1, dgv_upg.RowCount)
        WriteLine(1, dgv_upg.ColumnCount)
        For i = 0 To dgv_upg.RowCount - 1
            WriteLine(1, ColorTranslator.ToWin32(dgv_upg(0, i).Style.BackColor))
            For j = 0 To dgv_upg.ColumnCount - 1
                If Not IsDBNull(dgv_upg(j, i).Value) AndAlso dgv_upg(j, i).Value <> Nothing Then
                    WriteLine(1, Replace(dgv_upg(j, i).Value.ToString, Chr(34), Chr(39)))
                Else
                    WriteLine(1, "")
                End If
            Next
        Next
        WriteLine(1, CheckBox1.Checked)
        WriteLine(1, irezerv)
        FileClose(1)
        FileCopy(stempdir_ & "spec.mdb", sf)
        ' Moves the saved path to the top of the recent list, shifting the others down and
        ' dropping f5; saving the file already at f1 leaves the list as it is.
        If f1.Text <> sf Then
            f5.Text = f4.Text
            f4.Text = f3.Text
            f3.Text = f2.Text
            f2.Text = f1.Text
            f1.Text = sf
        End If

        data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание from спецификация order by por"

        If imsg = 0 Then
            Exit Sub
        End If
        Exit Sub
m4:
        Resume m1
x1:
        Resume Next
x2:
        FileClose(1)
        Throw Err.GetException()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        iof = 0
    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles ToolStripButton16.Click

    End Sub

    Private Sub DBGrid2_SelectionChanged(sender As Object, e As EventArgs) Handles DBGrid2.SelectionChanged

    End Sub

    Private Sub ToolStripButton57_Click(sender As Object, e As EventArgs) Handles ToolStripButton57.Click

    End Sub

    Private Sub DBGrid2_MouseClick(sender As Object, e As MouseEventArgs) Handles DBGrid2.MouseClick

    End Sub

    Private Sub tip_arm_Click(sender As Object, e As EventArgs) Handles tip_arm.Click

        ' Each click moves to the next steel grade: АIII, А400, А500, then А500С, or straight back
        ' to АIII when b_so1b is set; any other text is left unchanged.
        If tip_arm.Text = "Тип арматуры - АIII" Then
            tip_arm.Text = "Тип арматуры - А400"
        ElseIf tip_arm.Text = "Тип арматуры - А400" Then
            tip_arm.Text = "Тип арматуры - А500"
        ElseIf tip_arm.Text = "Тип арматуры - А500" Then
            If b_so1b = True Then
                tip_arm.Text = "Тип арматуры - АIII"
            ElseIf b_so1b = False Then
                tip_arm.Text = "Тип арматуры - А500С"
            End If
        ElseIf tip_arm.Text = "Тип арматуры - А500С" Then
            tip_arm.Text = "Тип арматуры - АIII"
        End If

    End Sub

    Private Sub ToolStripButton25_Click(sender As Object, e As EventArgs) Handles ToolStripButton25.Click

    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

End Class
