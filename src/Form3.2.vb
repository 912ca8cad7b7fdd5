' Shows a picture chosen from a list of files and, when ibut is 40, lets the user pick one of
' seven data sets by clicking it. On activation the form maximizes and fits Image1 inside itself,
' and the scroll bar VS1 swaps the picture. Clicking the picture loads the matching table into
' Form1's grid, shows Form1 and closes this form. In the ibut 40 mode, ibutend stays 0 until that
' click, and Resize and FormClosing use it to refuse minimizing or closing before a choice is
' made.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Form3
	Inherits System.Windows.Forms.Form
	Dim isec As Short
	''' <summary>
	''' Image1_Click sets this to 1 in the ibut 40 mode; while it is 0, the form cannot be minimized
	''' or closed.
	''' </summary>
	Dim ibutend As Short
	''' <summary>
	''' Height-to-width ratio of Image1 at its natural size, used to keep its proportions when it is
	''' shrunk.
	''' </summary>
	Dim nsc As Single

	Private Sub Form3_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' In the ibut 40 mode the layout is skipped, so Image1 keeps its designed size and
		' position.
		If ibut = 40 Then Exit Sub
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Refresh()
		Image1.Left = VB6.TwipsToPixelsX(200)
		Image1.Top = VB6.TwipsToPixelsY(150)

        Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		' The ratio is taken in Normal mode and before any resizing, so it reflects the picture's
		' own proportions.
		nsc = VB6.PixelsToTwipsY(Image1.Height) / VB6.PixelsToTwipsX(Image1.Width)

		' 500 twips of the form's width and 800 twips of its height are kept free as margins.
		If VB6.PixelsToTwipsX(Image1.Width) > VB6.PixelsToTwipsX(Me.Width) - 500 Or VB6.PixelsToTwipsY(Image1.Height) > VB6.PixelsToTwipsY(Me.Height) - 800 Then
            Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
			' Width is fitted first and height is checked afterwards, so both limits hold.
			' Example: a 3000 by 1500 twip picture gives nsc 0.5. With 2500 twips of allowed width
			' it becomes 2000 by 1000. Only if 1000 still exceeds the height limit is it shrunk
			' again, with width recomputed as height divided by nsc.
			If VB6.PixelsToTwipsX(Image1.Width) > VB6.PixelsToTwipsX(Me.Width) - 500 Then
				Image1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 500)
				Image1.Height = VB6.TwipsToPixelsY(nsc * VB6.PixelsToTwipsX(Image1.Width))
			End If
            If VB6.PixelsToTwipsY(Image1.Height) > VB6.PixelsToTwipsY(Me.Height) - 800 Then
                Image1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 800)
                Image1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsY(Image1.Height) / nsc)
            End If
		Else
			' A picture that already fits gets a box filling the form less the margins, and in
			' Normal mode it is drawn unscaled at the box's top-left.
			Image1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 500)
			Image1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 800)
		End If
	End Sub
	
	Private Sub Form3_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Before a picture has been chosen in the ibut 40 mode, a minimize is undone with a beep.
		If ibut = 40 And ibutend = 0 And WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			Beep()
			WindowState = System.Windows.Forms.FormWindowState.Normal
		Else
			' In every other case, minimizing hands control back to Form1, which must be
			' re-enabled.
			If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
				Form1.Enabled = True
				Form1.Activate()
			End If
		End If		
	End Sub
	
	Private Sub Form3_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
	End Sub

	Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
		Dim OleDbConnection1 As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Application.Info.DirectoryPath & "\data.mdb")
		Dim OleDbDataAdapter1 As OleDb.OleDbDataAdapter
		Dim DataTable1 As System.Data.DataTable = New DataTable
		' Any runtime error after this point, such as a missing picture file, jumps to
		' error_handler, which shows a message and leaves the form open.
		On Error GoTo error_handler
		' ibutend must be set before minimizing, otherwise Form3_Resize would beep and restore the
		' window; with it set, Resize re-enables Form1 instead.
		If ibut = 40 Then ibutend = 1
		WindowState = System.Windows.Forms.FormWindowState.Minimized
        If ibut = 40 Then
            Form1.Frame2.Text = "Закладные по серии 1.400-15"
            ' Each VS1 position picks a table or a set of марка values and the matching picture
            ' for Form1. szac records that picture and holds the full path only in case 6.
            Select Case VS1.Value
                Case 0 '401-418
                    data2_RecordSource = "select * from [Закладные 401_418]"
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ + "z1.wmf")
                    szac = "z1.wmf"
                Case 1
                    data2_RecordSource = "select * from [Закладные 501_571] where марка < ""МН555"" and марка > ""МН540"""
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ + "z6.wmf")
                    szac = "z6.wmf"
                Case 2
                    data2_RecordSource = "select * from [Закладные 501_571] where марка = ""МН539"" or марка = ""МН540"""
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ + "z12.wmf")
                    szac = "z12.wmf"
                Case 3
                    data2_RecordSource = "select * from [Закладные 101_164]"
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ + "z15.wmf")
                    szac = "z15.wmf"
                Case 4
                    data2_RecordSource = "select * from [Закладная 801]"
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ + "z23.wmf")
                    szac = "z23.wmf"
                Case 5
                    data2_RecordSource = "select * from [Закладные 501_571] where марка = ""МН555"" or марка = ""МН556"" or марка = ""МН557"""
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ + "z24.wmf")
                    szac = "z24.wmf"
                Case 6
                    data2_RecordSource = "select * from [Закладные 501_571] where марка = ""МН501"" or  марка = ""МН502"" or марка = ""МН503"" or марка = ""МН504"" or марка = ""МН505"" or  марка = ""МН506"" or марка = ""МН507"" or марка = ""МН508"" or марка = ""МН509"" or  марка = ""МН510"" or марка = ""МН511"" or марка = ""МН512"" or марка = ""МН513"" or  марка = ""МН514"" or марка = ""МН515"" or марка = ""МН516"" or марка = ""МН517"" or  марка = ""МН518"" or марка = ""МН519"" or марка = ""МН520"" or марка = ""МН521"" or марка = ""МН522"" or марка = ""МН523""  or марка = ""МН524"" or марка = ""МН525"" or марка = ""МН526"" or марка = ""МН527"" or марка = ""МН528"" or марка = ""МН529"" or марка = ""МН530"" or марка = ""МН531"" or марка = ""МН532"" or марка = ""МН533"" or марка = ""МН534"" or марка = ""МН535"" or марка = ""МН536"" or марка = ""МН537"" or марка = ""МН538"""
                    Form1.Image1.Image = System.Drawing.Image.FromFile(sdir_ + "t 5 501-506.wmf")
                    szac = sdir_ + "t 5 501-506.wmf"
            End Select
            Dim OleDbCommand1 As OleDb.OleDbCommand = New OleDb.OleDbCommand(data2_RecordSource, OleDbConnection1)
            DataTable1.Clear()
            OleDbConnection1.Open()

            OleDbCommand1.ExecuteNonQuery()
            OleDbDataAdapter1 = New OleDb.OleDbDataAdapter(OleDbCommand1)
            ' Fill runs the command's SELECT and loads its rows into DataTable1, which then
            ' becomes the grid's source.
            OleDbDataAdapter1.Fill(DataTable1)

            Form1.DBGrid2.DataSource = DataTable1
            OleDbConnection1.Close()
            Form1.Frame1.Width = VB6.TwipsToPixelsX(8370)
            Form1.DBGrid1.Width = VB6.TwipsToPixelsX(8055)
            Form1.Frame3.Visible = True
            Form1.Show()
            Form1.DBGrid2.Focus()
            ' ToolStripButton14 is enabled only for the first data set.
            If VS1.Value = 0 Then
                Form1.ToolStripButton14.Enabled = True
            Else
                Form1.ToolStripButton14.Enabled = False
            End If
            Me.Close()
        End If
        Me.Close()
		Exit Sub
error_handler: 
		MsgBox("Не найден искомый файл по справочной информации", MsgBoxStyle.Critical, "Ошибка")
	End Sub


	Private Sub VS1_Change(ByVal newScrollValue As Integer)
        Dim oldImage As System.Drawing.Image = Image1.Image
        ' Combo1 holds the file names under sdir_, indexed by scroll position. The old picture is
        ' disposed only after the new one is assigned, so the box never shows a disposed image,
        ' and a failed load leaves the old one in place.
        Image1.Image = System.Drawing.Image.FromFile(sdir_ & VB6.GetItemString(Combo1, newScrollValue))
        If oldImage IsNot Nothing Then oldImage.Dispose()
	End Sub
	
	Private Sub VS1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VS1.Scroll
		' Only EndScroll reloads, so dragging the thumb does not read a file at every step.
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				VS1_Change(eventArgs.NewValue)
		End Select
	End Sub
	Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' Like minimizing, closing is refused until a picture is clicked in the ibut 40 mode;
		' otherwise the scroll position is saved in ivs and Form1 is re-enabled.
		If ibut = 40 And ibutend = 0 Then
			e.Cancel = True
			Beep()
		Else
			ivs = CShort(VS1.Value)
			Form1.Enabled = True
			Form1.Activate()
		End If
	End Sub
End Class
