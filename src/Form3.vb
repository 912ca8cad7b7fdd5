Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Form3
	Inherits System.Windows.Forms.Form
	Dim isec As Short
	''' <summary>
	''' Set to 1 in Image1_Click when ibut is 40 and never reset, so each new Form3 starts at 0;
	''' while it is 0 in that mode, Form3_Resize and Form3_FormClosing refuse to minimize or close.
	''' </summary>
	Dim ibutend As Short
	''' <summary>
	''' Height-to-width ratio of Image1 in twips, taken before any resizing so a clamped side can
	''' keep the box's proportions.
	''' </summary>
	Dim nsc As Single

	''' <summary>
	''' Outside the ibut = 40 mode, this maximizes the form and fits Image1 inside it with a
	''' 500-twip horizontal margin and an 800-twip vertical margin; Refresh comes first so Width and
	''' Height hold the maximized size.
	''' </summary>
	Private Sub Form3_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		If ibut <> 40 Then
			WindowState = System.Windows.Forms.FormWindowState.Maximized
			Refresh()
			Image1.Left = VB6.TwipsToPixelsX(200)
			Image1.Top = VB6.TwipsToPixelsY(150)
			Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
			' Example: a box 12000 by 9000 twips gives nsc = 0.75; if the form is 11500 wide, the
			' width is clamped to 11000 and the height becomes 0.75 * 11000 = 8250.
			nsc = VB6.PixelsToTwipsY(Image1.Height) / VB6.PixelsToTwipsX(Image1.Width)
			If VB6.PixelsToTwipsX(Image1.Width) > VB6.PixelsToTwipsX(Width) - 500 Or VB6.PixelsToTwipsY(Image1.Height) > VB6.PixelsToTwipsY(Height) - 800 Then
				Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
				If VB6.PixelsToTwipsX(Image1.Width) > VB6.PixelsToTwipsX(Width) - 500 Then
					Image1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Width) - 500)
					Image1.Height = VB6.TwipsToPixelsY(nsc * VB6.PixelsToTwipsX(Image1.Width))
				End If
				' This check runs after the width clamp, so a height still too large is clamped
				' too and the width is recomputed from nsc; both limits then hold.
				If VB6.PixelsToTwipsY(Image1.Height) > VB6.PixelsToTwipsY(Height) - 800 Then
					Image1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Height) - 800)
					Image1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsY(Image1.Height) / nsc)
				End If
			Else
				' When the box is within both limits, it is enlarged to the whole margin area
				' without keeping nsc, and SizeMode stays Normal.
				Image1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Width) - 500)
				Image1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Height) - 800)
			End If
		End If
	End Sub

	''' <summary>
	''' In the ibut = 40 mode before a drawing is clicked, minimizing is undone with a beep; in any
	''' other case minimizing re-enables and activates Form1.
	''' </summary>
	Private Sub Form3_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		If ibut = 40 And ibutend = 0 And WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			Beep()
			WindowState = System.Windows.Forms.FormWindowState.Normal
		ElseIf WindowState = System.Windows.Forms.FormWindowState.Minimized Then 
			Form1.Enabled = True
            Form1.Activate()
        End If
	End Sub

	Private Sub Form3_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
	End Sub

	''' <summary>
	''' Only in the ibut = 40 mode does a click load data; otherwise it just closes the dialog, and
	''' any runtime error in either path jumps to Err.
	''' </summary>
	Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
		Dim dbConnection As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Application.Info.DirectoryPath & "\data.mdb")
		Dim Command As OleDbCommand
		Dim dataset As DataTable = New DataTable
        On Error GoTo Err
        ' ibutend is set before the minimize on the next line and the Close calls below, so
        ' Form3_Resize and Form3_FormClosing let them through.
        If ibut = 40 Then ibutend = 1
        WindowState = System.Windows.Forms.FormWindowState.Minimized
		If ibut = 40 Then
			Form1.Frame2.Text = "Закладные по серии 1.400-15"
			' VS1 runs from 0 to 6, so each scroll position picks one query and one drawing; case
			' 6 stores szac with the sdir_ prefix, while the other cases store only the file name.
			Select Case VS1.Value
				Case 0
					data2_RecordSource = "select * from [Закладные 401_418]"
					Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ & "z1.wmf")
					szac = "z1.wmf"
				Case 1
					' Chr(34) wraps each value in double quotes, which Jet SQL reads as text
					' literals, so < and > compare the марка values as text.
					data2_RecordSource = "select * from [Закладные 501_571] where марка < " & Chr(34) & "МН555" & Chr(34) & " and марка > " & Chr(34) & "МН540" & Chr(34)
					Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ & "z6.wmf")
					szac = "z6.wmf"
				Case 2
					data2_RecordSource = "select * from [Закладные 501_571] where марка = " & Chr(34) & "МН539" & Chr(34) & " or марка = " & Chr(34) & "МН540" & Chr(34)
					Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ & "z12.wmf")
					szac = "z12.wmf"
				Case 3
					data2_RecordSource = "select * from [Закладные 101_164]"
					Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ & "z15.wmf")
					szac = "z15.wmf"
				Case 4
					data2_RecordSource = "select * from [Закладная 801]"
					Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ & "z23.wmf")
					szac = "z23.wmf"
				Case 5
					data2_RecordSource = "select * from [Закладные 501_571] where марка = " & Chr(34) & "МН555" & Chr(34) & " or марка = " & Chr(34) & "МН556" & Chr(34) & " or марка = " & Chr(34) & "МН557" & Chr(34)
					Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ & "z24.wmf")
					szac = "z24.wmf"
				Case 6
                    data2_RecordSource = "select * from [Закладные 501_571] where марка = " & Chr(34) & "МН501" & Chr(34) & " or " & " марка = " & Chr(34) & "МН502" & Chr(34) & " or марка = " & Chr(34) & "МН503" & Chr(34) & " or марка = " & Chr(34) & "МН504" & Chr(34) & " or марка = " & Chr(34) & "МН505" & Chr(34) & " or " & " марка = " & Chr(34) & "МН506" & Chr(34) & " or марка = " & Chr(34) & "МН507" & Chr(34) & " or марка = " & Chr(34) & "МН508" & Chr(34) & " or марка = " & Chr(34) & "МН509" & Chr(34) & " or " & " марка = " & Chr(34) & "МН510" & Chr(34) & " or марка = " & Chr(34) & "МН511" & Chr(34) & " or марка = " & Chr(34) & "МН512" & Chr(34) & " or марка = " & Chr(34) & "МН513" & Chr(34) & " or " & " марка = " & Chr(34) & "МН514" & Chr(34) & " or марка = " & Chr(34) & "МН515" & Chr(34) & " or марка = " & Chr(34) & "МН516" & Chr(34) & " or марка = " & Chr(34) & "МН517" & Chr(34) & " or " & " марка = " & Chr(34) & "МН518" & Chr(34) & " or марка = " & Chr(34) & "МН519" & Chr(34) & " or марка = " & Chr(34) & "МН520" & Chr(34) & " or марка = " & Chr(34) & "МН521" & Chr(34) & " or марка = " & Chr(34) & "МН522" & Chr(34) & " or " & " марка = " & Chr(34) & "МН523" & Chr(34) & " " & " or марка = " & Chr(34) & "МН524" & Chr(34) & " or марка = " & Chr(34) & "МН525" & Chr(34) & " or марка = " & Chr(34) & "МН526" & Chr(34) & " or марка = " & Chr(34) & "МН527" & Chr(34) & " or марка = " & Chr(34) & "МН528" & Chr(34) & " or марка = " & Chr(34) & "МН529" & Chr(34) & " or марка = " & Chr(34) & "МН530" & Chr(34) & " or марка = " & Chr(34) & "МН531" & Chr(34) & " or марка = " & Chr(34) & "МН532" & Chr(34) & " or марка = " & Chr(34) & "МН533" & Chr(34) & " or марка = " & Chr(34) & "МН534" & Chr(34) & " or марка = " & Chr(34) & "МН535" & Chr(34) & " or марка = " & Chr(34) & "МН536" & Chr(34) & " or марка = " & Chr(34) & "МН537" & Chr(34) & " or марка = " & Chr(34) & "МН538" & Chr(34)
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ & "t 5 501-506.wmf")
                    szac = sdir_ & "t 5 501-506.wmf"
            End Select
            ' The query text is built only from the fixed literals above and is also kept in
            ' data2_RecordSource.
            Command = New OleDbCommand(data2_RecordSource, dbConnection)
            dataset.Clear()
            dbConnection.Open()
            Command.ExecuteNonQuery()
            Dim DataAdapter As System.Data.OleDb.OleDbDataAdapter
            DataAdapter = New System.Data.OleDb.OleDbDataAdapter(Command)
            ' The connection is already open, so Fill leaves it open and it is closed explicitly
            ' on the next lines; the DataTable is bound directly as DBGrid2's source.
            DataAdapter.Fill(dataset)
            Form1.DBGrid2.DataSource = dataset
            dbConnection.Close()
            Form1.Frame1.Width = VB6.TwipsToPixelsX(8370)
            Form1.DBGrid1.Width = VB6.TwipsToPixelsX(8055)
            Form1.Frame3.Visible = True
            Form1.Show()
            Form1.DBGrid2.Focus()
            ' ToolStripButton14 is enabled only when the first drawing, VS1 position 0, was
            ' chosen.
            If VS1.Value = 0 Then
                Form1.ToolStripButton14.Enabled = True
            Else
                Form1.ToolStripButton14.Enabled = False
            End If
            Close()
        End If
        Close()
        Exit Sub
' Reached on any failure, such as a missing drawing file or a database error; the form was already
' minimized by then, so Form3_Resize has re-enabled Form1.
Err:
        dbConnection.Close()
        MsgBox(
           "Не найден искомый файл по справочной информации",
           MsgBoxStyle.Critical,
           "Ошибка")
    End Sub

	''' <summary>
	''' The hidden Combo1 holds seven file names in scroll order, so the scroll value indexes the
	''' drawing to show.
	''' </summary>
	Private Sub VS1_Change(ByVal newScrollValue As Integer)
		Dim oldImage As System.Drawing.Image = Image1.Image
		Image1.Image = System.Drawing.Image.FromFile(sdir_ & VB6.GetItemString(Combo1, newScrollValue))
		If oldImage IsNot Nothing Then oldImage.Dispose()
	End Sub

    Private Sub VS1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VS1.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                ' The picture is reloaded only when scrolling ends, not on every intermediate
                ' step.
                VS1_Change(newScrollValue)
        End Select
    End Sub

    ''' <summary>
    ''' Closing is cancelled with a beep in the ibut = 40 mode until a drawing has been clicked;
    ''' otherwise the scroll position is saved to ivs and Form1 regains control.
    ''' </summary>
    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ibut = 40 And ibutend = 0 Then
            e.Cancel = True
            Beep()
            Exit Sub
        End If

        ivs = VS1.Value
        Form1.Enabled = True
        Form1.Activate()
    End Sub
End Class
