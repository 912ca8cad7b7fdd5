Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Writes drawing-script lines for the grid rows starting at the current cell: rows whose mark
    ''' ends in "*" and whose column-9 type is not empty become a 90 by 32 table cell with a sketch.
    ''' The script goes to file number 1, which this method never opens but closes at the end, so
    ''' the caller must open it for output first. The script text reads x1 and y1 but never sets
    ''' them, so whatever was written to the file earlier must define them.
    ''' </summary>
    Private Sub risvd()

        Dim I, k As Short
        Dim shetlast As Integer
        Dim shetI As Short
        Dim cols As Short
        Dim rows As Integer
        Dim n As Short
        Dim m As Single
        Dim a As String
        Dim ob1, na1, mat1 As String
        Dim flaq As Short
        Dim strtext As String

        ' When the grid's record source is not this exact query, Command12_Click runs now and
        ' again at the end. flaq remembers which case applied, so the second call happens only
        ' when the first one did. The cell reads below use the column order of this query: 0
        ' марка, 6 A, 7 B, 8 C, 9 Тип.
        If (data1_RecordSource <> "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por") Then
            Command12_Click(Command12, New System.EventArgs())
            flaq = 0
        Else
            flaq = 1
        End If


        sys9 = sys8
        ' nkols is the number of rows to process, counted from the current row. Zero means every
        ' row down to the end of the grid.
        m = nkols
        ' The current cell's row and column are saved here and written back to DBGrid1_row and
        ' DBGrid1_Col after the script is finished.
        rows = DBGrid1.CurrentCell.RowIndex
        cols = DBGrid1.CurrentCell.ColumnIndex
		' Int truncates the count. For example, nkols 5.7 with the current row at 10 gives 5 - 1 +
		' 10 = 14, so rows 10 to 14 are scanned.
		If m <> 0 Then
			shetlast = Int(m) - 1 + rows
		Else
			shetlast = DBGrid1.RowCount - 1
		End If
		' This clamps the range to the last grid row, so a count that reaches past the end cannot
		' index a missing row.
		If shetlast > DBGrid1.RowCount - 1 Then
			shetlast = DBGrid1.RowCount - 1
		End If
		
		' The first pass collects one entry per distinct mark into List1. The second pass reads
		' the row numbers back from those entries.
		List1.Items.Clear()
		I = 1
		DBGrid1_Col = 0
		' Only the first row with a given mark is kept. Rows are added in grid order.
		For shetI = rows To shetlast
			' A mark cell of "-----" ends the scan early; that row and every row after it are
			' ignored.
			If DBGrid1.Item(DBGrid1_Col, shetI).Value = "-----" Then Exit For
			For n = 1 To List1.Items.Count
				' Marks are compared by Val, so "12" and "12*" count as the same mark: both give
				' 12. The leading six characters of each item hold the padded mark. A match jumps
				' to kn2 and skips the row.
				If Val(DBGrid1.Item(DBGrid1_Col, shetI).Value) = Val(Microsoft.VisualBasic.Left(Compatibility.VB6.GetItemString(List1, n - 1), 6)) Then GoTo kn2
			Next 
			
			
			' Each item has a fixed shape: the mark padded to six digits, a space, then the row
			' index padded to six digits. For example, mark "12*" on row 10 becomes "000012
			' 000010". The second pass relies on that single space.
			List1.Items.Add((Format(Val(DBGrid1.Item(DBGrid1_Col, shetI).Value), "000000") & " ") & Format(Val(CStr(shetI)), "000000"))
kn2: 
		Next 
		
		' DBGrid1_Col and DBGrid1_row serve as a cell cursor, set before every read, and each item
		' is handled independently of the others.
		For k = 1 To List1.Items.Count
			DBGrid1_Col = 0
			' The row index is recovered in three steps. Drop the first character, drop characters
			' up to the space, then drop the space. For "000012 000010" this leaves "000010", and
			' Val gives 10.
			a = Compatibility.VB6.GetItemString(List1, k - 1)
            a = Microsoft.VisualBasic.Right(a, Microsoft.VisualBasic.Len(a) - 1)
			
			Do While Microsoft.VisualBasic.Left(a, 1) <> " "
                a = Microsoft.VisualBasic.Right(a, Microsoft.VisualBasic.Len(a) - 1)
			Loop 
            a = Microsoft.VisualBasic.Right(a, Microsoft.VisualBasic.Len(a) - 1)
            DBGrid1_row = Val(a)
			' strtext is the column-9 type text. It is used only for the not-empty test below; the
			' numeric type is read again through Val.
			DBGrid1_Col = 9
			strtext = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
			DBGrid1_Col = 0
			' A row draws something only if its mark ends in "*" and its type cell is not empty.
			' Every other row adds nothing to the script and does not move y1 down.
			If Microsoft.VisualBasic.Right(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, 1) = "*" And strtext <> "" Then
				
				' The mark text, without its trailing "*", is placed at x1-86, y1-18. That is
				' inside the 20-wide left part of the cell outline drawn next.
				PrintLine(1, "( setq x2  (- x1 86))")
				PrintLine(1, "( setq y2  (- y1 18))")
                ' Each _text command passes height 3.5 and rotation 0, with the value padded by
                ' one space on each side.
                PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & Microsoft.VisualBasic.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, Microsoft.VisualBasic.Len(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) - 1) & " " & Chr(34) & " )")
				
				PrintLine(1, "(setq xy1 (list  x1 y1))")
                ' The outline runs from (x1,y1) left 90 and down 32, then to a divider at x1-70,
                ' then back to the right edge. The result is a 20-wide cell and a 70-wide cell,
                ' both 32 high. Every sketch below is placed between x1-65 and x1-7, inside the
                ' wide cell.
                PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy1 " & Chr(34) & "@-90,0" & Chr(34) & " " & Chr(34) & "@0,-32" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,32" & Chr(34) & " " & Chr(34) & "@0,-32" & Chr(34) & " " & Chr(34) & "@70,0" & Chr(34) & " " & Chr(34) & "@0,32" & Chr(34) & " " & Chr(34) & "@0,-32" & Chr(34) & " _c)")
				' The A, B and C cells become the labels ob1, na1 and mat1. Each type places them
				' at its own offsets, and some types use only ob1.
				DBGrid1_Col = 6
				ob1 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
				DBGrid1_Col = 7
				na1 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
				DBGrid1_Col = 8
				mat1 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
				
				' DBGrid1_Col stays at 9 through every type test below. A branch that moves it
				' would make the later tests read another column.
				DBGrid1_Col = 9
				' These are separate If blocks rather than ElseIf, but the type values are
				' distinct, so at most one sketch is drawn. A type outside 0 to 12 draws only the
				' cell and the mark.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 1 Then
					PrintLine(1, "( setq x2  (- x1 42))")
					PrintLine(1, "( setq y2  (- y1 5))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					' The three points (x1-42,y1-5), 20 down, and 20 right form a right triangle
					' once _c closes it.
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@0,-20" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 42))")
					PrintLine(1, "( setq y2  (- y1 10))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 22))")
					PrintLine(1, "( setq y2  (- y1 27))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
				End If
				
				' Type 2 is a closed 20 by 20 square whose top-left corner is at x1-44, y1-5. ob1
				' goes left of the square, na1 below it, and mat1 to its right.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 2 Then
					PrintLine(1, "( setq x2  (- x1 44))")
					PrintLine(1, "( setq y2  (- y1 5))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@0,-20" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,20" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 60))")
					PrintLine(1, "( setq y2  (- y1 15))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 23))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 21))")
					PrintLine(1, "( setq y2  (- y1 15))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & mat1 & " " & Chr(34) & " )")
					
				End If
				
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 3 Then
					PrintLine(1, "( setq x2  (- x1 44))")
					PrintLine(1, "( setq y2  (- y1 5))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					' The points are (x1-44,y1-5), (x1-44,y1-15), (x1-24,y1-15) and (x1-24,y1-25),
					' and _c joins the last point back to the first.
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@0,-10" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,-10" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 60))")
					PrintLine(1, "( setq y2  (- y1 13))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 23))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 21))")
					PrintLine(1, "( setq y2  (- y1 19))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & mat1 & " " & Chr(34) & " )")
					
				End If
				
				' Type 4 places its labels in a different order from type 2: na1 on the left, mat1
				' in the middle, and ob1 on the right.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 4 Then
					PrintLine(1, "( setq x2  (- x1 44))")
					PrintLine(1, "( setq y2  (- y1 3))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@0,-20" & Chr(34) & " " & Chr(34) & "@-5,-5" & Chr(34) & " " & Chr(34) & "@5,5" & Chr(34) & " " & Chr(34) & "@0,20" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,-20" & Chr(34) & " " & Chr(34) & "@5,5" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 60))")
					PrintLine(1, "( setq y2  (- y1 16))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 11))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & mat1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 21))")
					PrintLine(1, "( setq y2  (- y1 19))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
				End If
				
				' Types 5 and 9 draw the same six-point outline mirrored about y1-15, and both
				' label it with ob1 only.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 5 Then
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 12))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@-3,0" & Chr(34) & " " & Chr(34) & "@0,-3" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,-3" & Chr(34) & " " & Chr(34) & "@-3,0" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 13))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
				End If
				
				' Types 6 and 7 each draw a closed triangle from three points, with a 20-wide top
				' edge.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 6 Then
					PrintLine(1, "( setq x2  (- x1 44))")
					PrintLine(1, "( setq y2  (- y1 5))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,-10" & Chr(34) & " " & Chr(34) & "@-10,-10" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 42))")
					PrintLine(1, "( setq y2  (- y1 12))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 23))")
					PrintLine(1, "( setq y2  (- y1 13))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 30))")
					PrintLine(1, "( setq y2  (- y1 24))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & mat1 & " " & Chr(34) & " )")
					
				End If
				
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 7 Then
					PrintLine(1, "( setq x2  (- x1 50))")
					PrintLine(1, "( setq y2  (- y1 11))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@10,-10" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 47))")
					PrintLine(1, "( setq y2  (- y1 9))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 23))")
					PrintLine(1, "( setq y2  (- y1 15))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
				End If
				
				' Type 8 is the only type that computes labels from the cells. Besides the three
				' raw values, it prints the sums B+C and A+C.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 8 Then
					PrintLine(1, "( setq x2  (- x1 44))")
					PrintLine(1, "( setq y2  (- y1 7))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@0,-20" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,20" & Chr(34) & " " & Chr(34) & "@-23,0" & Chr(34) & "  " & Chr(34) & "@3,0" & Chr(34) & " " & Chr(34) & "@0,3" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 23))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 5))")
                    ' Val turns non-numeric text into 0. Str puts a leading space before a
                    ' non-negative number, so na1 "100" and mat1 "8" print as " 108" inside the
                    ' padded text.
                    PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & Str(Val(na1) + Val(mat1)) & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 21))")
					PrintLine(1, "( setq y2  (- y1 20))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 60))")
					PrintLine(1, "( setq y2  (- y1 18))")
                    PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & Str(Val(ob1) + Val(mat1)) & " " & Chr(34) & " )")
					
				End If
				
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 9 Then
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 18))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@-3,0" & Chr(34) & " " & Chr(34) & "@0,3" & Chr(34) & " " & Chr(34) & "@20,0" & Chr(34) & " " & Chr(34) & "@0,-3" & Chr(34) & " " & Chr(34) & "@-3,0" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 13))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
				End If
				
				' Type 10 starts at (x1-51,y1-23) and rises 20 to a peak at (x1-37,y1-3) before
				' coming back down.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 10 Then
					PrintLine(1, "( setq x2  (- x1 51))")
					PrintLine(1, "( setq y2  (- y1 23))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@-3,-3" & Chr(34) & " " & Chr(34) & "@-3,3" & Chr(34) & " " & Chr(34) & "@20,20" & Chr(34) & " " & Chr(34) & "@20,-20" & Chr(34) & " " & Chr(34) & "@-3,-3" & Chr(34) & " " & Chr(34) & "@-3,3" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 25))")
					PrintLine(1, "( setq y2  (- y1 13))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
				End If
				
				' In type 11 the outline's edges run 11 right, 8 diagonally, and 11 down before
				' closing.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 11 Then
					PrintLine(1, "( setq x2  (- x1 50))")
					PrintLine(1, "( setq y2  (- y1 8))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@11,0" & Chr(34) & " " & Chr(34) & "@8,-8" & Chr(34) & " " & Chr(34) & "@0,-11" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 53))")
					PrintLine(1, "( setq y2  (- y1 6))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 35))")
					PrintLine(1, "( setq y2  (- y1 10))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 28))")
					PrintLine(1, "( setq y2  (- y1 22))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & mat1 & " " & Chr(34) & " )")
					
				End If
				
				' Types 12 and 0 draw two closed outlines from the same start point, (x1-47,y1-7).
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 12 Then
					PrintLine(1, "( setq x2  (- x1 47))")
					PrintLine(1, "( setq y2  (- y1 7))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@10,-15" & Chr(34) & " " & Chr(34) & "@10,0" & Chr(34) & " " & Chr(34) & "@0,15" & Chr(34) & " " & Chr(34) & "@-2,0" & Chr(34) & " " & Chr(34) & "@0,-2" & Chr(34) & " _c)")
					
					' x2 and y2 have not changed since the first outline, so this second outline
					' also starts at x1-47, y1-7 and heads left instead.
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2  " & Chr(34) & "@-10,0" & Chr(34) & " " & Chr(34) & "@0,-2" & Chr(34) & " " & Chr(34) & "@2,0" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 55))")
					PrintLine(1, "( setq y2  (- y1 5))")
					' In type 12 the labels "100" and the two "75" are fixed text in the script.
					' They are not taken from the grid cells.
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " 100 " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 65))")
					PrintLine(1, "( setq y2  (- y1 10))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " 75 " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 38))")
					PrintLine(1, "( setq y2  (- y1 10))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " 75 " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 55))")
					PrintLine(1, "( setq y2  (- y1 17))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 41))")
					PrintLine(1, "( setq y2  (- y1 28))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 25))")
					PrintLine(1, "( setq y2  (- y1 20))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & mat1 & " " & Chr(34) & " )")
				End If
				
				' Val of any non-numeric type text, such as "abc", is also 0, so such a row lands
				' in this branch. The not-empty test above does not screen it out.
				If Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) = 0 Then
					PrintLine(1, "( setq x2  (- x1 47))")
					PrintLine(1, "( setq y2  (- y1 7))")
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					' The first outline runs (x1-47,y1-7), (x1-37,y1-22), (x1-27,y1-22),
					' (x1-17,y1-7), (x1-7,y1-7), (x1-7,y1-9), (x1-9,y1-9), and then _c closes it.
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2 " & Chr(34) & "@10,-15" & Chr(34) & " " & Chr(34) & "@10,0" & Chr(34) & " " & Chr(34) & "@10,15" & Chr(34) & " " & Chr(34) & "@10,0" & Chr(34) & " " & Chr(34) & "@0,-2" & Chr(34) & " " & Chr(34) & "@-2,0" & Chr(34) & " _c)")
					
					PrintLine(1, "(setq xy2 (list  x2 y2))")
					PrintLine(1, "(command " & Chr(34) & "_line" & Chr(34) & " xy2  " & Chr(34) & "@-10,0" & Chr(34) & " " & Chr(34) & "@0,-2" & Chr(34) & " " & Chr(34) & "@2,0" & Chr(34) & " _c)")
					
					PrintLine(1, "( setq x2  (- x1 65))")
					PrintLine(1, "( setq y2  (- y1 10))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " 75 " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 11))")
					PrintLine(1, "( setq y2  (- y1 15))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " 75 " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 60))")
					PrintLine(1, "( setq y2  (- y1 5))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " 100 " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 20))")
					PrintLine(1, "( setq y2  (- y1 5))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " 100 " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 60))")
					PrintLine(1, "( setq y2  (- y1 17))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & ob1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 38))")
					PrintLine(1, "( setq y2  (- y1 28))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & na1 & " " & Chr(34) & " )")
					
					PrintLine(1, "( setq x2  (- x1 21))")
					PrintLine(1, "( setq y2  (- y1 17))")
					PrintLine(1, "(command " & Chr(34) & "_text" & Chr(34) & " (list x2 y2) " & Chr(34) & "3.5" & Chr(34) & " " & Chr(34) & "0" & Chr(34) & " " & Chr(34) & " " & mat1 & " " & Chr(34) & " )")
				End If
				
				
				' Each drawn row moves y1 down by the 32-unit cell height, so the next drawn row's
				' cell sits directly below this one.
				PrintLine(1, "( setq y1  (- y1 32))")
			End If
			
		Next 
		' The file is closed even when no row was drawn. Calling this method again requires file
		' number 1 to be reopened first.
		FileClose(1)
        ' k is free to reuse here because the loop is finished. The message box result stored in
        ' it is not read.
        k = MsgBox("Генерация закончена успешно !", MsgBoxStyle.Information Or MsgBoxStyle.ApplicationModal, "Генерация ведомости деталей")
		' The saved current column and row are written back to the cursor fields that the loops
		' moved.
		DBGrid1_Col = cols
		DBGrid1_row = rows
		' flaq is 0 only when Command12_Click ran at the start, so that call is made once more
		' here.
		If flaq = 0 Then
			Command12_Click(Command12, New System.EventArgs())
		End If

	End Sub


End Class
