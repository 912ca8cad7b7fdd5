Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Searches four slab tables for slabs that fit a given span and bearing limit, and lets the user
''' jump to one in the main window's grid. Command1 loads each table in turn into Form1.DBGrid2
''' through the shared connection, tests its rows there, then puts back the grid's previous query
''' and row. Each match adds a line to List1 and a column to sdata at the same index, so the list
''' position is the key Command2 uses to reload the stored query and select the stored row. Command2
''' has nothing to go to until Command1 has found matches.
''' </summary>
Friend Class Form5
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Results by column n: row 0 holds the query text of the table that the nth list entry came
    ''' from, and row 1 holds its grid row index as text. Only the last dimension grows, because
    ''' ReDim Preserve can resize nothing else.
    ''' </summary>
    Dim sdata(,) As String
    ''' <summary>
    ''' Opened and closed around every fill, so no connection stays open between clicks.
    ''' </summary>
    Dim data2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Application.Info.DirectoryPath & "\data.mdb")
    Dim SqlCom2 As OleDbCommand
    Dim DA As OleDbDataAdapter

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim dataTbl As New DataTable
		Dim dataTbl2 As New DataTable
		Dim dataTbl3 As New DataTable
		Dim dataTbl4 As New DataTable
		Dim dataTbl5 As New DataTable
		Dim i, iaddress As Short
		Dim otvetl As String
		Dim otveta As String
		otvetl = InputBox("Задайте пролет, м :", "Поиск плит")
		otveta = InputBox("Задайте МАХ значение опирания плиты, мм :", "Поиск плит")
		' Both prompts are shown before either is checked, and a blank answer to either beeps and
		' stops. Non-numeric text is not rejected; Val reads it as 0.
		If otvetl = "" Then
			Beep()
			Exit Sub
		ElseIf otveta = "" Then 
			Beep()
			Exit Sub
		End If
		Frame1.Text = "Результаты поиска ( пролет " & otvetl & " м )"
		' Val reads only a decimal point, so a comma typed as the decimal separator becomes one.
		otvetl = Replace(otvetl, ",", ".")
		otveta = Replace(otveta, ",", ".")
		Dim sz As String
		' Keeps the grid's current query and row so they can be put back after the four tables
		' have been loaded over them.
		sz = data2_RecordSource
		' If reading the current cell fails, for example when no cell is current, control jumps
		' ahead with iaddress still -1, and the row is not restored at the end.
		On Error GoTo err_
		iaddress = -1
		iaddress = Form1.DBGrid2.CurrentCell.RowIndex
		err_:
		List1.Items.Clear()
		' Clearing sdata together with List1 keeps their indices matched.
		Erase sdata
		data2_RecordSource = "select * from [Плоские плиты ПТП]"
        data2.Close()
        dataTbl.Clear()
        SqlCom2 = New OleDbCommand(data2_RecordSource, data2)
        data2.Open()
        DA = New OleDbDataAdapter(SqlCom2)
        DA.Fill(dataTbl)
        Form1.DBGrid2.DataSource = dataTbl
        data2.Close()
        Dim nRows As Int16 = Form1.DBGrid2.RowCount()
        ' Grid row i-1 is tested, with column 1 as the slab length in mm. A slab passes when it is
        ' at least the span plus a margin (200 here; 280, 240 and 100 in the next tables) and half
        ' the overhang is within the bearing limit. For span 6 and limit 150 in the next table:
        ' 6280 >= 6000 + 280, and (6280 - 6000) / 2 = 140 <= 150, so it passes.
        For i = 1 To nRows
			If Val(Form1.DBGrid2.Item(1, i - 1).Value) >= Val(otvetl) * 1000 + 200 And (Val(Form1.DBGrid2.Item(1, i - 1).Value) - Val(otvetl) * 1000) / 2 <= Val(otveta) Then
				List1.Items.Add("Плита " & Form1.DBGrid2.Item(0, i - 1).Value & " ( l,мм = " & Form1.DBGrid2.Item(1, i - 1).Value & "    h/b,мм = " & Form1.DBGrid2.Item(2, i - 1).Value & " )")
				' Grows sdata by one column for the entry just added, so its last index equals
				' that entry's list index.
				ReDim Preserve sdata(1, List1.Items.Count - 1)
				sdata(0, List1.Items.Count - 1) = data2_RecordSource
				' Str puts a leading space before positive numbers; Val in Command2 reads the
				' value back regardless.
				sdata(1, List1.Items.Count - 1) = Str(i - 1)
			End If
		Next i

		data2_RecordSource = "select * from [Панели железобетонные ПК]"
        SqlCom2 = New OleDbCommand(data2_RecordSource, data2)
        dataTbl2.Clear()
        data2.Open()
        SqlCom2.ExecuteNonQuery()
        DA = New OleDbDataAdapter(SqlCom2)
        DA.Fill(dataTbl2)
        Form1.DBGrid2.DataSource = dataTbl2
        data2.Close()
        Dim nRows1 As Int16 = Form1.DBGrid2.RowCount()
        For i = 1 To nRows1
			If Val(Form1.DBGrid2.Item(1, i - 1).Value) >= Val(otvetl) * 1000 + 280 And (Val(Form1.DBGrid2.Item(1, i - 1).Value) - Val(otvetl) * 1000) / 2 <= Val(otveta) Then
				List1.Items.Add("Плита " & Form1.DBGrid2.Item(0, i - 1).Value & " ( l,мм = " & Form1.DBGrid2.Item(1, i - 1).Value & "    b,мм = " & Form1.DBGrid2.Item(2, i - 1).Value & " )")
				ReDim Preserve sdata(1, List1.Items.Count - 1)
				sdata(0, List1.Items.Count - 1) = data2_RecordSource
				sdata(1, List1.Items.Count - 1) = Str(i - 1)
			End If
		Next i

		data2_RecordSource = "select * from [Плиты канальные1]"
        SqlCom2 = New OleDbCommand(data2_RecordSource, data2)
        dataTbl3.Clear()
        data2.Open()
        SqlCom2.ExecuteNonQuery()
        DA = New OleDbDataAdapter(SqlCom2)
        DA.Fill(dataTbl3)
        Form1.DBGrid2.DataSource = dataTbl3
        data2.Close()
        Dim nRows2 As Int16 = Form1.DBGrid2.RowCount()
        For i = 1 To nRows2
			If Val(Form1.DBGrid2.Item(1, i - 1).Value) >= Val(otvetl) * 1000 + 240 And (Val(Form1.DBGrid2.Item(1, i - 1).Value) - Val(otvetl) * 1000) / 2 <= Val(otveta) Then
				' In this table the list text takes the width from column 3, not column 2.
				List1.Items.Add("Плита " & Form1.DBGrid2.Item(0, i - 1).Value & " ( l,мм = " & Form1.DBGrid2.Item(1, i - 1).Value & "    b,мм = " & Form1.DBGrid2.Item(3, i - 1).Value & " )")
				ReDim Preserve sdata(1, List1.Items.Count - 1)
				sdata(0, List1.Items.Count - 1) = data2_RecordSource
				sdata(1, List1.Items.Count - 1) = Str(i - 1)
			End If
		Next i

		data2_RecordSource = "select * from [Плиты ЛПС]"
        SqlCom2 = New OleDbCommand(data2_RecordSource, data2)
        dataTbl4.Clear()
        data2.Open()
        SqlCom2.ExecuteNonQuery()
        DA = New OleDbDataAdapter(SqlCom2)
        DA.Fill(dataTbl4)
        Form1.DBGrid2.DataSource = dataTbl4
        data2.Close()
        Dim nrows3 As Int16 = Form1.DBGrid2.RowCount()
        For i = 1 To nrows3
			If Val(Form1.DBGrid2.Item(1, i - 1).Value) >= Val(otvetl) * 1000 + 100 And (Val(Form1.DBGrid2.Item(1, i - 1).Value) - Val(otvetl) * 1000) / 2 <= Val(otveta) Then
				List1.Items.Add("Плита " & Form1.DBGrid2.Item(0, i - 1).Value & " ( l,мм = " & Form1.DBGrid2.Item(1, i - 1).Value & "    b,мм = " & Form1.DBGrid2.Item(2, i - 1).Value & " )")
				ReDim Preserve sdata(1, List1.Items.Count - 1)
				sdata(0, List1.Items.Count - 1) = data2_RecordSource
				sdata(1, List1.Items.Count - 1) = Str(i - 1)
			End If
		Next i
		
		' With no catalogue shown before the search there is nothing to put back.
		If sz = "" Then Exit Sub
		' A saved value without "select" is treated as a bare table name and wrapped in a query.
		If InStr(LCase(sz), "select") < 1 Then 
			sz = "select * from " & sz
		End If
		data2_RecordSource = sz
        SqlCom2 = New OleDbCommand(data2_RecordSource, data2)
        dataTbl5.Clear()
        data2.Open()
        DA = New OleDbDataAdapter(SqlCom2)
        DA.Fill(dataTbl5)
        Form1.DBGrid2.DataSource = dataTbl5
        data2.Close()
        ' Reselects the saved row in the restored grid.
        If Not (iaddress = -1) Then Form1.DBGrid2.CurrentCell = Form1.DBGrid2.Item(0, iaddress)

	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim dataTbl As New DataTable
        ' With no results it beeps; with results but none selected it shows a warning and leaves.
        If List1.Items.Count = 0 Then
			Beep()
			Exit Sub
		ElseIf List1.SelectedIndex = -1 Then 
			Dim i As Short
			i = MsgBox("Укажите плиту !", MsgBoxStyle.Exclamation, "Переход к плите")
			Exit Sub
		End If
		
		' Reloads the table that the chosen entry came from, so the stored row index points into
		' the same data.
		data2_RecordSource = sdata(0, List1.SelectedIndex)
        SqlCom2 = New OleDbCommand(data2_RecordSource, data2)
        dataTbl.Clear()
        data2.Open()
        SqlCom2.ExecuteNonQuery()
        DA = New OleDbDataAdapter(SqlCom2)
        DA.Fill(dataTbl)
        Form1.DBGrid2.DataSource = dataTbl
        data2.Close()

        Dim algo As Int16
		algo = Val(sdata(1, List1.SelectedIndex))
		Form1.DBGrid2.CurrentCell = Form1.DBGrid2.Item(0, algo)

		' The stored query text decides which ibut code and Frame2 caption Form1 gets; text that
		' matches none of the four leaves both unchanged.
		If sdata(0, List1.SelectedIndex) = "select * from [Плоские плиты ПТП]" Then 
			ibut = 55
			Form1.Frame2.Text = "Плоские плиты перекрытия по каталогу треста ""Магнитострой"""
		End If
		
		If sdata(0, List1.SelectedIndex) = "select * from [Панели железобетонные ПК]" Then 
			ibut = 56
			Form1.Frame2.Text = "Панели ж/б многопустотные для перекрытия зданий и сооружений"
		End If
		
		If sdata(0, List1.SelectedIndex) = "select * from [Плиты канальные1]" Then 
			ibut = 58
			Form1.Frame2.Text = "Плиты перекрытия каналов  Серия 3.006.1-8"
		End If
		
		If sdata(0, List1.SelectedIndex) = "select * from [Плиты ЛПС]" Then 
			ibut = 64
			Form1.Frame2.Text = "Плиты ЛПС по чертежу М 223-08 АСИ ПО ОАО ""МС"""
		End If
		
		' Enables a toolbar button, hides this dialog and shows the main window.
		Form1.ToolStripButton12.Enabled = True
		Me.Visible = False
		Form1.Visible = True

    End Sub
	
	''' <summary>
	''' Closes without a search: hides the dialog and shows the main window.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Me.Visible = False
		Form1.Visible = True
	End Sub
	
End Class
