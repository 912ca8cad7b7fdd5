''' <summary>
''' A dialog whose groups of option buttons each write a short code into a matching text box.
''' Option1 and Option3 copy part of a button's caption, Option2 takes its first three characters,
''' and Option4 and Option5 choose a fixed code by button index. Choosing the third Option5 button
''' also limits which Option1 button may stay selected. Form1 is re-enabled and activated both when
''' Command1 hides the dialog and when the dialog is closed.
''' </summary>
Friend Class kirpich
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Visible = False
		Form1.Enabled = True
		Form1.Activate()
	End Sub

	Private Sub kirpich_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub

	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = Option1.GetIndex(eventSender)
			' Drops the caption's first character, so a caption "M150" yields "150".
			Text1.Text = Strings.Right(Option1(Index).Text, Len(Option1(Index).Text) - 1)
		End If
	End Sub

	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = Option2.GetIndex(eventSender)
			' Captions shorter than three characters are copied whole.
			Text2.Text = Strings.Left(Option2(Index).Text, 3)
		End If
	End Sub

	Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = Option3.GetIndex(eventSender)
			Text3.Text = Strings.Right(Option3(Index).Text, Len(Option3(Index).Text) - 1)
		End If
	End Sub

	Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = Option4.GetIndex(eventSender)
			' Only the button at index 4 gives "-по"; every other index gives "-пу".
			If Index = 4 Then
				Text4.Text = "-по"
			Else
				Text4.Text = "-пу"
			End If
		End If
	End Sub

	Private Sub Option5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option5.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = Option5.GetIndex(eventSender)
            If Index = 0 Then Text5.Text = "-р"
            If Index = 1 Then Text5.Text = "-л"
			If Index = 2 Then
				Text5.Text = "-кл"
                Dim i As Short

                ' If any Option1 button from index 0 to 9 is selected, the user is told that the
                ' clinker grade must be at least 300. Option1(10) is then selected, and its own
                ' handler rewrites Text1.
                For i = 0 To 9
                    If Option1(i).Checked Then
                        MsgBox("Марка клинкерного кирпича по прочности не менее 300.", MsgBoxStyle.Exclamation, "Марка")
                        Option1(10).Checked = True
                    End If
                Next i
			End If
		End If
	End Sub
End Class
