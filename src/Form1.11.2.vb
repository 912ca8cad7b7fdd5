' Runs part of the main specification form. A row is filled column by column, and one column's
' designation is built from choices made in Form77. A right click on DBGrid2 attaches the context
' menu. Closing the form asks for confirmation, closes the other forms, writes settings files and
' ends the program. Each toolbar button sets ivd and then runs P1_Click. Many handlers also copy
' sys8 into sys9.
Imports System.Data.OleDb

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks columns 0 to 5 in order, setting DBGrid1_Col before each case. Columns 0 and 5 are
    ''' left untouched.
    ''' </summary>
    Private Sub okn_al()
        Dim i As Short, s As String
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 21519-2022"
                ' Shows Form77, disables this form and pumps messages until something enables this
                ' form again. Only then are Form77's choices read.
                Case 2
                    Form77.Show()
                    Me.Enabled = False
                    Do While (Not Me.Enabled)
                        Application.DoEvents()
                    Loop
                    ' Grid row 0 gives the "ОА " prefix and row 1 gives "БА ". For any other row s
                    ' starts as Nothing, which VB concatenation treats as empty text.
                    If DBGrid2.CurrentCell.RowIndex = 0 Then s = "ОА "
                    If DBGrid2.CurrentCell.RowIndex = 1 Then s = "БА "
                    If Form77.Option2(0).Checked Then s += "ПП"
                    If Form77.Option2(1).Checked Then s += "КП"
                    If Form77.Option2(2).Checked Then s += "КПз"
                    If Form77.Check2.CheckState = 1 Then s += "н"
                    s += " "
                    ' Option2(5) adds "С " and replaces both СПО and СПД, which take their value
                    ' from TextBox1.
                    If Form77.Option2(5).Checked Then
                        s += "С "
                    Else
                        If Form77.Option2(3).Checked Then s += "СПО (" + Form77.TextBox1.Text + ") "
                        If Form77.Option2(4).Checked Then s += "СПД (" + Form77.TextBox1.Text + ") "
                    End If
                    ' CheckState 1 is Checked and 0 is Unchecked, so an indeterminate Check3 adds
                    ' no size part.
                    If Form77.Check3.CheckState = 1 Then s = s + Form77.Text1.Text + "-" + Form77.Text2.Text + "-" + Form77.Text3.Text
                    If Form77.Check3.CheckState = 0 Then s = s + Form77.Text1.Text + "-" + Form77.Text2.Text

                    ' Example: row 0, Option2(0), Check2 checked, Option2(5), Check3 unchecked,
                    ' Text1 "10", Text2 "20", TextBox3 "Б", TextBox4 "X" gives "ОА ППн С 10-20
                    ' БX". TextBox2 is added only when TextBox3 is "А".
                    s = s + " " + Form77.TextBox3.Text
                    If Form77.TextBox3.Text = "А" Then s += Form77.TextBox2.Text
                    s += Form77.TextBox4.Text
                    Text1(2).Text = s
                Case 3
                    Dim siT As String = InputBox("Введите количество, шт :", "Заполнение спецификации")
                    ' An empty answer leaves the whole routine, so column 3 keeps its old text and
                    ' columns 4 and 5 are never reached.
                    If siT = "" Then Exit Sub
                    Text1(3).Text = siT
                Case 4
                    Text1(4).Text = ""
                    Text1(5).Text = ""
                Case 5
            End Select
        Next i
    End Sub

    Private Sub DBGrid2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DBGrid2.MouseDown
        sys9 = sys8
        ' The context menu is attached only for a right click while popFormat_Enabled is True; its
        ' items' handlers are joined once, by their Handles clauses.
        If (e.Button = MouseButtons.Right) And popFormat_Enabled Then
            Me.ContextMenuStrip = ContextMenuStrip1
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Short
        irowtext = 1
        If DBGrid1.RowCount > 0 Then
            ' With no rows in DBGrid1 the program closes without asking.
            i = MsgBox("Если вы не сохранили текущие данные, они будут потеряны. Выйти из программы ?", vbYesNo + vbQuestion, "Завершение работы")
            ' Setting e.Cancel keeps the form open and skips every step below.
            If i = vbNo Or i = vbCancel Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        Me.Visible = False
        Me.Refresh()
        sf = ""
        Me.Text = "ZENMETRO-Спецификация - ()"
        irowtext = 0
        sys9 = sys8
        ibut = 0
        Frm2.Close()
        Form2.Close()
        Form3.Close()
        Form4.Close()
        Form5.Close()
        Form6.Close()
        Form66.Close()
        form11.Close()
        form13.Close()
        Form7.Close()
        Form77.Close()
        Form8.Close()
        kirpich.Close()
        ocin.Close()
        rezina.Close()
        sendvich.Text1(0).Text = "Exit"
        sendvich.Close()
        ' Writes the texts of f1 to f5 as a single line to spec.mnu in the temp directory.
        FileOpen(1, stempdir_ + "spec.mnu", OpenMode.Output)
        WriteLine(1, f1.Text, f2.Text, f3.Text, f4.Text, f5.Text)
        FileClose(1)
        ' The error handler covers only the sbase write. A failure while writing spec.mnu is not
        ' sent to label 356.
        On Error GoTo 356
        FileOpen(1, stempdir_ + "sbase", OpenMode.Output)
        WriteLine(1, sbase)
        ' End stops the whole program at once, so the message below runs only after an error in
        ' the sbase write.
        FileClose(1)
        End
356:
        MsgBox("Не могу сохранить данные на диск !", vbCritical, "Сохранение данных")
    End Sub

    ''' <summary>
    ''' Each toolbar button sets ivd to its number minus one (tsb1 gives 0 and tsb13 gives 12). It
    ''' then makes P1 visible and calls P1_Click directly, as if P1 had been clicked.
    ''' </summary>
    Private Sub tsb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb1.Click
        ivd = 0
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb2.Click
        ivd = 1
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb3.Click
        ivd = 2
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb4.Click
        ivd = 3
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb5.Click
        ivd = 4
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb6.Click
        ivd = 5
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb7.Click
        ivd = 6
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb8.Click
        ivd = 7
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb9.Click
        ivd = 8
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb10.Click
        ivd = 9
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb11.Click
        ivd = 10
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub tsb12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb12.Click
        ivd = 11
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    ''' <summary>
    ''' The last button, giving ivd = 12, follows the same pattern as the ones above.
    ''' </summary>
    Private Sub tsb13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb13.Click
        ivd = 12
        P1.Visible = True
        P1_Click(P1, New EventArgs())
    End Sub

    Private Sub ToolStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked
        ' Command12_Click runs only when data1_RecordSource matches this exact query text,
        ' character for character.
        If data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание from спецификация order by por" Then Command12_Click(Command12, New System.EventArgs())
        sys9 = sys8
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' The whole button action is the new_q routine.
        new_q()
    End Sub
End Class
