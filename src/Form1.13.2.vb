' Loads and saves the form's specification. Opening copies the chosen file to spec.mdb in the temp
' folder and reads that copy in one of two ways: as a line-by-line text stream, or, when its first
' field lacks the ZENMETRO_spec_ tag, as a Jet database queried through OleDb. Saving writes the
' same text stream to the temp copy in exactly the order the loader reads it, then copies it over
' the chosen file, so a field added to one method must be added at the same place in the other.
' Before saving, the previous file is kept as a .sp0 copy or rotated into numbered copies. The
' saved path then goes to the top of the recent list f1 to f5, which of1_Click reads back through
' iof.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.IO.File
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub DBGrid2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBGrid2.CellContentClick

    End Sub

    ''' <summary>
    ''' MsgBox answer 2 is Cancel and 6 is Yes. Yes saves through ToolStripButton5_Click and then
    ''' returns without opening anything, so only No goes on to open a file.
    ''' </summary>
    Private Sub of1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles of1.Click
        Dim ifile As Short
        ifile = MsgBox("Сохранить текущие данные ?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Открытие файла")
        Dim ir As Short = 0
        If ifile = 2 Then Exit Sub
        If ifile = 6 Then
            ir = 1
            ToolStripButton5_Click(ToolStripButton5, New System.EventArgs())
        End If
        If ir = 1 Then Exit Sub


        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim id As Integer
        Dim s1 As String
        Dim s2 As String
        Dim v As Object
        ' With iof at 0 and s_sf empty, the user picks a .spc file; a dialog error jumps to L4,
        ' which resumes at L3. Otherwise iof 1 to 5 takes the path from the matching recent entry,
        ' and a non-empty s_sf overrides both.
        If iof = 0 And s_sf = "" Then
            On Error GoTo L4
            CD1Open.Title = "Открытие файла"
            CD1Save.Title = "Открытие файла"
            CD1Open.Filter = "спецификации (*.spc)|*.spc"
            If CD1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            CD1Save.FileName = CD1Open.FileName
            s1 = CD1Open.FileName
            If s1 = "" Then Exit Sub
            sf = s1
        End If
        If iof = 1 Then sf = f1.Text
        If iof = 2 Then sf = f2.Text
        If iof = 3 Then sf = f3.Text
        If iof = 4 Then sf = f4.Text
        If iof = 5 Then sf = f5.Text


        If s_sf <> "" Then sf = s_sf

        On Error GoTo L5
        ' The cells the load fills are no user edits, so DBGrid1_CellValueChanged warns of none.
        b_det = True
        ' The file is read through a copy in the temp folder, so the chosen file itself is not
        ' held open; a failure in the copy or in the tag check below goes to L5.
        FileSystem.FileCopy(sf, stempdir_ & "spec.mdb")
        Text = "ZENMETRO-Спецификация - (" & sf & ")"

        FileSystem.FileOpen(1, stempdir_ & "spec.mdb", OpenMode.Input)
        FileSystem.Input(1, s2)
        FileSystem.FileClose(1)
        ' A text-format file starts with the tag written by ToolStripButton5_Click; anything else
        ' is loaded as a database. Its two format fields come from a companion file named as the
        ' path plus an underscore, and if that file is missing, L6 resumes at L0 with both fields
        ' left as they were.
        If Strings.Left(s2, 14) <> "ZENMETRO_spec_" Then

            On Error GoTo L6
            FileSystem.FileOpen(1, sf & "_", OpenMode.Input)
            FileSystem.Input(1, s1)
            Me.m_kolz.Text = s1 'формат из SP13130
            Input(1, s1)
            Me.m_kolz1.Text = s1 'формат из PP208

            FileSystem.FileClose(1)
        Else
            GoTo L1
        End If

L0:         On Error GoTo 0
        ' Ten columns are queried in por order, filled into DT1 through the bound dgv1, then
        ' copied cell by cell into DBGrid1. An error while opening or filling goes to L8, which
        ' closes the connection, clears b_det and rethrows.
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + stempdir + "\spec.mdb")
        data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por"

        DT1.Clear()
        SqlCom1 = New OleDbCommand(data1_RecordSource, conn)
        On Error GoTo L8
        conn.Open()
        DA = New OleDb.OleDbDataAdapter(SqlCom1)
        DA.Fill(DT1)
        dgv1.DataSource = DT1
        conn.Close()
        On Error GoTo 0
        DBGrid1.RowCount = dgv1.RowCount
        For i = 0 To DBGrid1.RowCount - 1
            For j = 0 To DBGrid1.ColumnCount - 1
                DBGrid1.Item(j, i).Value = dgv1(j, i).Value
            Next j
        Next i


        GoTo L3

' The stream is read again from its start, so the tag is read once more and skipped. The stored
' count includes the grid's empty new row, so rows 0 to j-2 are read; for example a stored 4 means
' three data rows. Each row holds one Win32 colour, applied to all ten cells (0 gives white), then
' ten values, with #NULL# and #ERROR 448# loaded as empty text.
L1:         FileSystem.FileOpen(1, stempdir_ & "spec.mdb", OpenMode.Input)
        FileSystem.Input(1, s2)
        FileSystem.Input(1, j)
        DBGrid1.RowCount = CInt(j)


        For i = 0 To j - 2
            FileSystem.Input(1, id)
            For k = 0 To 9
                Input(1, s1)
                If s1 <> "#NULL#" And s1 <> "#ERROR 448#" Then
                    DBGrid1.Item(k, i).Value = s1
                Else
                    DBGrid1.Item(k, i).Value = ""
                End If

                If id <> 0 Then
                    DBGrid1.Item(k, i).Style.BackColor = ColorTranslator.FromWin32(id)
                Else
                    DBGrid1.Item(k, i).Style.BackColor = Color.White
                End If
            Next
        Next i
        FileSystem.Input(1, s1)
        Me.m_kolz.Text = s1 'формат из SP13130
        Input(1, s1)
        Me.m_kolz1.Text = s1 'формат из PP208
        ' The ten column widths follow in column order, matching the order they are written on
        ' save.
        FileSystem.Input(1, j)
        DBGrid1.Columns(0).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(1).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(2).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(3).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(4).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(5).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(6).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(7).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(8).Width = j
        FileSystem.Input(1, j)
        DBGrid1.Columns(9).Width = j

        FileSystem.Input(1, s1)
        Me.m_vpi.Text = s1
        FileSystem.Input(1, s1)
        ' m_lmax is stored as "+" or "-"; any text other than "-" checks it.
        If s1 = "-" Then
            Me.m_lmax.Checked = False
        Else
            Me.m_lmax.Checked = True
        End If

        ' Twenty entries of each of the six spar arrays, read interleaved per index as they were
        ' written.
        For k = 1 To 20
            FileSystem.Input(1, spar_upg(k))
            FileSystem.Input(1, spar_upv(k))
            FileSystem.Input(1, spar_ukr(k))
            FileSystem.Input(1, spar_ukm(k))
            FileSystem.Input(1, spar_upg_p(k))
            FileSystem.Input(1, spar_upv_p(k))
        Next k

        ' dgv_upg is sized from its stored row and column counts before its cells are read; unlike
        ' DBGrid1, every stored row is read, because the save writes all of its rows.
        FileSystem.Input(1, j)
        FileSystem.Input(1, k)
        dgv_upg.RowCount = j
        dgv_upg.ColumnCount = k

        For i = 0 To dgv_upg.RowCount - 1
            FileSystem.Input(1, id)
            For k = 0 To dgv_upg.ColumnCount - 1
                FileSystem.Input(1, s1)

                If s1 <> "#NULL#" And s1 <> "#ERROR 448#" Then
                    dgv_upg.Item(k, i).Value = s1
                Else
                    dgv_upg.Item(k, i).Value = ""
                End If

                If id <> 0 Then
                    dgv_upg.Item(k, i).Style.BackColor = ColorTranslator.FromWin32(id)
                Else
                    dgv_upg.Item(k, i).Style.BackColor = Color.White
                End If

            Next
        Next i
        ' The check state is written as a Boolean; with Option Strict Off, the Object read back
        ' converts when assigned.
        FileSystem.Input(1, v)
        Me.CheckBox1.Checked = v

        ' irezerv is read under a Resume Next handler, so a file that ends before this field still
        ' loads, is still closed, and leaves irezerv at its current value.
        On Error GoTo L7
        FileSystem.Input(1, irezerv)
        FileSystem.FileClose(1)

L3:         On Error GoTo 0
        b_det = False
        Command11_Click(Command11, New System.EventArgs())
        Exit Sub

L4:
        Resume L3

        ' обработка ошибок при открытии файла
L5:
        MsgBox(Err.Description & " Ошибка открытия файла " & stempdir_ & "spec.mdb", MsgBoxStyle.Critical, "Сообщение")
        sf = ""
        b_det = False
        ' FreeFile returning 2 means channel 1 is still open, so it is closed before leaving.
        If FileSystem.FreeFile() = 2 Then FileSystem.FileClose(1) ' Close the file.
        On Error GoTo 0
        Exit Sub

L6:
        Resume L0

L7:
        Resume Next

L8:
        conn.Close()
        b_det = False
        Throw Err.GetException()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Dim t As Date
        Dim i As Short
        Dim k As Short


        ' With no current path, ToolStripButton6_Click is called to set one; if sf is still empty,
        ' nothing is saved.
        If sf = "" Then ToolStripButton6_Click(ToolStripButton5, New System.EventArgs())
        If sf = "" Then Exit Sub
        data1_RecordSource = "спецификация"

        On Error GoTo L4
        ' Backups are made only when the target already exists and b_so1b is off; t is the write
        ' time of the previous save. The numbered copies are used when a .sp0 exists and either
        ' its time equals t or the day of the month matches today's. For example, a file written
        ' on the 12th, saved again on any 12th, gives 0. Otherwise the previous file replaces the
        ' .sp0 copy, and an error in these checks goes to L4, which resumes at L1.
        If (System.IO.File.Exists(sf)) = True And b_so1b = False Then
            t = System.IO.File.GetLastWriteTime(sf)
            If (System.IO.File.Exists(Strings.Left(sf, Len(sf) - 4) & ".sp0")) = True Then
                If Math.Abs(DateAndTime.Day(DateAndTime.Today) - DateAndTime.Day(t)) < 1 Or t = System.IO.File.GetLastWriteTime(Strings.Left(sf, Len(sf) - 4) & ".sp0") Then GoTo L1
            End If

            ' удалить временные резервные копии
            On Error GoTo L5
            ' Kill fails when no .sp0 exists yet; L5 then resumes at the copy.
            FileSystem.Kill(Strings.Left(sf, Len(sf) - 4) & ".sp0")
            FileSystem.FileCopy(sf, Strings.Left(sf, Len(sf) - 4) & ".sp0")
            GoTo L2

L1:             ' резервное копирование файла с номерами
            ' rezrv holds how many numbered copies to keep, and 0 disables them. The extension
            ' uses the last digit of Str(irezerv), so slot 3 writes .sp3. A slot whose copy
            ' already has time t is left alone and irezerv does not advance. Otherwise the slot is
            ' overwritten and irezerv wraps to 1 after rezrv, so with rezrv 3 the slots go 1, 2,
            ' 3, 1.
            If Val(rezrv.Text) = 0 Then GoTo L2
            On Error GoTo L5
            ' Slots start at 1: slot 0 would overwrite the day's .sp0 copy made above.
            If irezerv < 1 Then irezerv = 1
            If t = System.IO.File.GetLastWriteTime(Strings.Left(sf, Len(sf) - 4) & ".sp" & Strings.Right(Str(irezerv), 1)) Then GoTo L2
            FileSystem.Kill(Strings.Left(sf, Len(sf) - 4) & ".sp" & Strings.Right(Str(irezerv), 1))

            FileSystem.FileCopy(sf, Strings.Left(sf, Len(sf) - 4) & ".sp" & Strings.Right(Str(irezerv), 1))
            irezerv = irezerv + 1
            If irezerv > Val(rezrv.Text) Then irezerv = 1
        End If

L2:         On Error GoTo L6
        FileSystem.FileOpen(1, stempdir_ & "spec.mdb", OpenMode.Output)
        ' Each WriteLine below has a matching Input at the same place in the L1 branch of
        ' of1_Click. The count written includes the grid's new row, while the loop skips that last
        ' row and takes each row's colour from column 0.
        FileSystem.WriteLine(1, "ZENMETRO_spec_" & "SP_" & "1.8.5") ' Версия
        FileSystem.WriteLine(1, Me.DBGrid1.RowCount)
        For i = 0 To Me.DBGrid1.RowCount - 2
            FileSystem.WriteLine(1, ColorTranslator.ToWin32(Me.DBGrid1.Item(0, i).Style.BackColor))
            For k = 0 To 9
                If DBGrid1.Item(k, i).Value Is System.DBNull.Value Then
                    FileSystem.WriteLine(1, "")
                ElseIf TypeOf DBGrid1.Item(k, i).Value Is String Then
                    ' WriteLine does not double a quote inside the text, so Input would split the
                    ' field there; a double quote is saved as an apostrophe.
                    FileSystem.WriteLine(1, Replace(DBGrid1.Item(k, i).Value, Chr(34), Chr(39)))
                Else
                    FileSystem.WriteLine(1, DBGrid1.Item(k, i).Value)
                End If
            Next
        Next i

        FileSystem.WriteLine(1, m_kolz.Text)
        FileSystem.WriteLine(1, m_kolz1.Text)

        FileSystem.WriteLine(1, DBGrid1.Columns(0).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(1).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(2).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(3).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(4).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(5).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(6).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(7).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(8).Width())
        FileSystem.WriteLine(1, DBGrid1.Columns(9).Width())
        FileSystem.WriteLine(1, m_vpi.Text)
        If m_lmax.Checked Then
            FileSystem.WriteLine(1, "+")
        Else
            FileSystem.WriteLine(1, "-")
        End If

        For k = 1 To 20
            FileSystem.WriteLine(1, spar_upg(k))
            FileSystem.WriteLine(1, spar_upv(k))
            FileSystem.WriteLine(1, spar_ukr(k))
            FileSystem.WriteLine(1, spar_ukm(k))
            FileSystem.WriteLine(1, spar_upg_p(k))
            FileSystem.WriteLine(1, spar_upv_p(k))
        Next k
        ' Every row of dgv_upg is written. A cell that is null or equal to Nothing is written as
        ' empty text.
        FileSystem.WriteLine(1, dgv_upg.RowCount)
        FileSystem.WriteLine(1, dgv_upg.ColumnCount)
        For i = 0 To dgv_upg.RowCount - 1
            FileSystem.WriteLine(1, ColorTranslator.ToWin32(Me.dgv_upg.Item(0, i).Style.BackColor))
            For k = 0 To dgv_upg.ColumnCount - 1
                If Not IsDBNull(dgv_upg.Item(k, i).Value) AndAlso dgv_upg.Item(k, i).Value <> Nothing Then
                    FileSystem.WriteLine(1, Replace(dgv_upg(k, i).Value.ToString(), Chr(34), Chr(39)))
                Else
                    FileSystem.WriteLine(1, "")
                End If
            Next
        Next i
        FileSystem.WriteLine(1, CheckBox1.Checked)


        ' irezerv is written last, so the next load restores the rotation slot the following save
        ' will use.
        FileSystem.WriteLine(1, irezerv)
        FileSystem.FileClose(1)

        ' файл с открытым именем должен быть закрыт и скопирован 
        FileSystem.FileCopy(stempdir_ & "spec.mdb", sf)

        ' When the saved path is not already first, the recent list shifts down one place,
        ' dropping the old f5.
        If f1.Text <> sf Then
            f5.Text = f4.Text
            f4.Text = f3.Text
            f3.Text = f2.Text
            f2.Text = f1.Text
            f1.Text = sf
        End If


        data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание from спецификация order by por"

        If imsg = 0 Then Exit Sub
        Exit Sub

        ' обработка ошибки при сохранении резревного файла
L4:         Resume L1
        '   обработка ошибок при открытии и копировании резервного файл

L5:         Resume Next
        ' A failed write or copy closes the temp file and raises its error to the caller.
L6:         FileSystem.FileClose(1)
        Throw Err.GetException()

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' With iof at 0, the next of1_Click shows the file dialog instead of taking a recent
        ' entry, as long as s_sf is empty.
        iof = 0
    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
    End Sub

    Private Sub DBGrid2_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBGrid2.SelectionChanged
    End Sub

    Private Sub ToolStripButton57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton57.Click
    End Sub

    Private Sub DBGrid2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DBGrid2.MouseClick
    End Sub

    Private Sub tip_arm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tip_arm.Click
        ' Each click moves the label one step: АIII, А400, А500, then А500С, or straight back to
        ' АIII when b_so1b is set; А500С returns to АIII, and any other text stays as it is.
        If tip_arm.Text = "Тип арматуры - АIII" Then
            tip_arm.Text = "Тип арматуры - А400"
            Exit Sub
        End If
        If tip_arm.Text = "Тип арматуры - А400" Then
            tip_arm.Text = "Тип арматуры - А500"
            Exit Sub
        End If
        If tip_arm.Text = "Тип арматуры - А500" Then
            If b_so1b = True Then
                tip_arm.Text = "Тип арматуры - АIII"
                Exit Sub
            End If
            If b_so1b = False Then
                tip_arm.Text = "Тип арматуры - А500С"
                Exit Sub
            End If
        End If
        If tip_arm.Text = "Тип арматуры - А500С" Then
            tip_arm.Text = "Тип арматуры - АIII"
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton25.Click
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub
End Class
