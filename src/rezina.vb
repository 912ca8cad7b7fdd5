Option Strict Off
Option Explicit On
''' <summary>
''' Option1 indexes the radio buttons by group: 0 and 6 are the class, 1 and 2 the type, 3 to 5 the
''' grade, and 7 to 14 the hardness. Hardness visibility depends on the chosen grade and on whether
''' the grid row in Form1 is above 23.
''' </summary>
Friend Class rezina
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The form is hidden rather than closed, so its checked buttons stay on this instance and
	''' Activated runs again when it next appears.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Visible = False
		Form1.Enabled = True
		Form1.Activate()
	End Sub

    ''' <summary>
    ''' Activated runs every time the form gains focus, so the row rules are applied again for each
    ''' new grid selection. Rows at or below 23 get grades 3 and 5 and the full grade 4 hardness back.
    ''' </summary>
    Private Sub rezina_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1.Item(3).Visible = 0
            Option1.Item(5).Visible = 0
            ' If index 4 was not already checked, checking it unchecks its groupmates and raises
            ' Option1_CheckedChanged with index 4, which applies the same hardness layout.
            Option1.Item(4).Checked = True
            Option1.Item(7).Visible = 1
            Option1.Item(8).Visible = 0
            Option1.Item(9).Visible = 1
            Option1.Item(10).Visible = 1
            Option1.Item(11).Visible = 1
            Option1.Item(12).Visible = 1
            Option1.Item(13).Visible = 1
            Option1.Item(14).Visible = 1
            Option1.Item(10).Checked = True
        Else
            Option1.Item(3).Visible = 1
            Option1.Item(5).Visible = 1
            If Option1.Item(4).Checked Then
                Option1.Item(9).Visible = 1
                Option1.Item(11).Visible = 1
                Option1.Item(12).Visible = 1
                Option1.Item(13).Visible = 1
                Option1.Item(14).Visible = 1
            End If
        End If

        ' This undoes part of the block above. For row 30 the net result is grade 4 checked and
        ' only hardness 7 and 10 shown, with 10 checked.
        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1.Item(9).Visible = 0
            Option1.Item(11).Visible = 0
            Option1.Item(12).Visible = 0
            Option1.Item(13).Visible = 0
            Option1.Item(14).Visible = 0
        End If


    End Sub

    ''' <summary>
    ''' Same rules as Activated, so the first display is already correct.
    ''' </summary>
    Private Sub rezina_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1.Item(3).Visible = 0
            Option1.Item(5).Visible = 0
            Option1.Item(4).Checked = True
            Option1.Item(7).Visible = 1
            Option1.Item(8).Visible = 0
            Option1.Item(9).Visible = 1
            Option1.Item(10).Visible = 1
            Option1.Item(11).Visible = 1
            Option1.Item(12).Visible = 1
            Option1.Item(13).Visible = 1
            Option1.Item(14).Visible = 1
            Option1.Item(10).Checked = True
        End If

        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1.Item(9).Visible = 0
            Option1.Item(11).Visible = 0
            Option1.Item(12).Visible = 0
            Option1.Item(13).Visible = 0
            Option1.Item(14).Visible = 0
        End If


    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged

        ' Unchecking a button also raises CheckedChanged. Returning here means each click is
        ' handled once, for the newly checked button.
        If Not eventSender.Checked Then Return
        Dim Index As Short = Option1.GetIndex(eventSender)

        ' For grade 4, hardness 8 is always hidden. Hardness 9 and 11 to 14 are shown only for
        ' rows up to 23. For example, row 10 gives 7, 9, 10, 11, 12, 13 and 14.
        If Index = 4 Then
            Option1.Item(7).Visible = True
            Option1.Item(8).Visible = False

            If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
                Option1.Item(9).Visible = False
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then
                Option1.Item(9).Visible = True
            End If

            Option1.Item(10).Visible = True

            If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
                Option1.Item(11).Visible = False
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then
                Option1.Item(11).Visible = True
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
                Option1.Item(12).Visible = False
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then
                Option1.Item(12).Visible = True
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
                Option1.Item(13).Visible = False
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then
                Option1.Item(13).Visible = True
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
                Option1.Item(14).Visible = False
            End If

            If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then
                Option1.Item(14).Visible = True
            End If

            ' Checking 10 ensures no hidden hardness stays checked.
            Option1.Item(10).Checked = True
        End If

        ' This branch does not look at the row, but grades 3 and 5 are hidden for rows above 23.
        If Index = 3 Or Index = 5 Then
            Option1.Item(7).Visible = True
            Option1.Item(8).Visible = True
            Option1.Item(9).Visible = True
            Option1.Item(10).Visible = True
            Option1.Item(11).Visible = False
            Option1.Item(12).Visible = True
            Option1.Item(13).Visible = True
            Option1.Item(14).Visible = False
            Option1.Item(10).Checked = True
        End If

    End Sub

End Class
