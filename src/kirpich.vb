''' <summary>
''' Turns the radio-button choices into short code strings kept in hidden text boxes, one per group,
''' and hands control back to Form1 when done. Each CheckedChanged handler acts only for the button
''' being checked, looks up its index in the control array, and builds the code from that index or
''' the button's caption. The purpose handler also forces a minimum strength for index 2.
''' </summary>
Friend Class kirpich


    ''' <summary>
    ''' Hides the form rather than closing it, so the form and its selections stay in place while
    ''' Form1 is re-enabled.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Visible = False
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    ''' <summary>
    ''' Re-enables Form1 when this form closes, not only after the button is pressed.
    ''' </summary>
    Private Sub kirpich_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.Activate()

    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        If (eventSender.Checked) Then
            Dim Index As Short = Option1.GetIndex(eventSender)
            ' Drops the first character of the caption, so "М300" becomes "300".
            Text1.Text = Microsoft.VisualBasic.Right(Option1(Index).Text, Len(Option1(Index).Text) - 1)
        End If
    End Sub

    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        If (eventSender.Checked) Then
            Dim Index As Short = Option2.GetIndex(eventSender)
            ' Keeps the first three characters, so "2.4 (…)" becomes "2.4".
            Text2.Text = Microsoft.VisualBasic.Left(Option2(Index).Text, 3)
        End If
    End Sub

    Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If (eventSender.Checked) Then
            Dim Index As Short = Option3.GetIndex(eventSender)
            ' Drops the leading "F", so "F100" becomes "100".
            Text3.Text = Microsoft.VisualBasic.Right(Option3(Index).Text, Len(Option3(Index).Text) - 1)
        End If
    End Sub

    Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
        If (eventSender.Checked) Then
            Dim Index As Short = Option4.GetIndex(eventSender)
            ' Index 4 is the default-checked button. Any other index (only 3 exists) gets the
            ' other code.
            If (Index = 4) Then Text4.Text = "-по" Else Text4.Text = "-пу"
        End If
    End Sub

    Private Sub Option5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option5.CheckedChanged
        If (eventSender.Checked) Then
            Dim Index As Short = Option5.GetIndex(eventSender)
            If (Index = 0) Then Text5.Text = "-р"
            If (Index = 1) Then Text5.Text = "-л"
            If (Index = 2) Then
                Text5.Text = "-кл"
                ' Indexes 0–9 are М25 through М200, all below 300. If one of them is checked, the
                ' user is warned and index 10 (М300) is selected instead, which refills Text1.
                For j As Short = 0 To 9
                    If Option1(j).Checked = True Then
                        MsgBox("Марка клинкерного кирпича по прочности не менее 300.", vbExclamation, "Марка")
                        Option1(10).Checked = True
                    End If
                Next
            End If
        End If
    End Sub

End Class
