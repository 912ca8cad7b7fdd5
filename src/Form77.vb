''' <summary>
''' Collects one order: frame height and width in Text1 and Text2, an optional thickness in Text3,
''' the profile and glazing variants, a glass unit, and two wind-load class letters. Each selection
''' is copied into a hidden text box. The glass-unit caption goes to TextBox1, the pressure class
''' letter to TextBox3 and the deflection class letter to TextBox4, and a custom pressure can be
''' typed into TextBox2. Every change handler does nothing until b_start is set by the first
''' Activated event. Command1 validates the sizes and pressure, hides the form and hands focus back
''' to Form1 by enabling and activating it.
''' </summary>
Friend Class Form77
    Inherits System.Windows.Forms.Form
    Dim ich As Short
    ''' <summary>
    ''' Stays False while InitializeComponent sets the designer defaults (RadioButton1,
    ''' RadioButton24, RadioButton26 checked), so those CheckedChanged events are ignored. The
    ''' hidden boxes therefore keep their designer text, which already matches the defaults:
    ''' TextBox1 "4М -16-4M", TextBox3 "Д", TextBox4 "Б".
    ''' </summary>
    Dim b_start As Boolean = False
    ''' <summary>
    ''' Shows Text3 and its label only while Check3 is ticked. Changes made before b_start is set
    ''' are picked up later by Form77_Activated.
    ''' </summary>
    Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
        If b_start = False Then Exit Sub
        If Check3.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Text3.Visible = False
            Label3.Visible = False
        End If
        If Check3.CheckState = System.Windows.Forms.CheckState.Checked Then
            Text3.Visible = True
            Label3.Visible = True
        End If
    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Val reads leading digits and skips spaces, so "1 200" gives 1200, "120мм" gives 120, and
        ' empty or "abc" gives 0, which is rejected. Text3 is not checked here.
        If (Val(Text1.Text) <= 0 Or Val(Text2.Text) <= 0) Then
            MsgBox("Задайте размер оконного блока (коробки).", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Размеры")
            Exit Sub
        End If
        ' The pressure check applies only while TextBox2 is shown, which happens only with
        ' RadioButton20 selected. An entry of 2000 or an empty box (Val 0) is rejected, and 2001
        ' passes.
        If (Val(TextBox2.Text) <= 2000 And TextBox2.Visible = True) Then
            MsgBox("Значение заданного ветрового давления должно быть более 2000Па.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Давление")
            Exit Sub
        End If
        ' Hiding keeps the instance and everything entered in it, and it does not raise
        ' FormClosed. Form1 is re-enabled here directly for that reason.
        Me.Visible = False
        Form1.Enabled = True
        Form1.Activate()
    End Sub
    ''' <summary>
    ''' Runs on every activation, not only the first. It re-syncs Text3 and Label3 with Check3,
    ''' because the Check3 handler ignored changes until now, and then sets b_start so all handlers
    ''' start reacting.
    ''' </summary>
    Private Sub Form77_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If Check3.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Text3.Visible = False
            Label3.Visible = False
        End If
        If Check3.CheckState = System.Windows.Forms.CheckState.Checked Then
            Text3.Visible = True
            Label3.Visible = True
        End If
        b_start = True
    End Sub
    ''' <summary>
    ''' Closing the form instead of ordering still gives control back to Form1.
    ''' </summary>
    Private Sub Form77_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    Private Sub _Option2_2_CheckedChanged(sender As Object, e As EventArgs) Handles _Option2_2.CheckedChanged

    End Sub

    ''' <summary>
    ''' For a single-chamber unit, only RadioButton1 to RadioButton6 stay selectable and the
    ''' selection resets to RadioButton1. Its handler then writes "4М -16-4M" into TextBox1. If
    ''' RadioButton1 was already checked, no change event fires and TextBox1 keeps its current text.
    ''' </summary>
    Private Sub _Option2_3_CheckedChanged(sender As Object, e As EventArgs) Handles _Option2_3.CheckedChanged
        If b_start = False Then Exit Sub
        If _Option2_3.Checked = True Then
            GroupBox1.Enabled = True
            RadioButton1.Checked = True
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
            RadioButton3.Enabled = True
            RadioButton4.Enabled = True
            RadioButton5.Enabled = True
            RadioButton6.Enabled = True
            RadioButton7.Enabled = False
            RadioButton8.Enabled = False
            RadioButton9.Enabled = False
            RadioButton10.Enabled = False
            RadioButton11.Enabled = False
            RadioButton12.Enabled = False
            RadioButton13.Enabled = False
            RadioButton14.Enabled = False
            RadioButton15.Enabled = False
            RadioButton16.Enabled = False
            RadioButton17.Enabled = False
            RadioButton18.Enabled = False
            RadioButton19.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' For a double-chamber unit, only RadioButton7 to RadioButton19 stay selectable. Checking
    ''' RadioButton7 runs its handler, which puts "4М -8-4М -8-4M" into TextBox1.
    ''' </summary>
    Private Sub _Option2_4_CheckedChanged(sender As Object, e As EventArgs) Handles _Option2_4.CheckedChanged
        If b_start = False Then Exit Sub
        If _Option2_4.Checked = True Then
            GroupBox1.Enabled = True
            RadioButton7.Checked = True
            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
            RadioButton3.Enabled = False
            RadioButton4.Enabled = False
            RadioButton5.Enabled = False
            RadioButton6.Enabled = False
            RadioButton7.Enabled = True
            RadioButton8.Enabled = True
            RadioButton9.Enabled = True
            RadioButton10.Enabled = True
            RadioButton11.Enabled = True
            RadioButton12.Enabled = True
            RadioButton13.Enabled = True
            RadioButton14.Enabled = True
            RadioButton15.Enabled = True
            RadioButton16.Enabled = True
            RadioButton17.Enabled = True
            RadioButton18.Enabled = True
            RadioButton19.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Single glass only disables the glass-unit group. TextBox1 keeps the last unit caption
    ''' written to it.
    ''' </summary>
    Private Sub _Option2_5_CheckedChanged(sender As Object, e As EventArgs) Handles _Option2_5.CheckedChanged
        If b_start = False Then Exit Sub
        If _Option2_5.Checked = True Then
            GroupBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This pattern repeats for RadioButton1 to RadioButton19. The button being checked copies its
    ''' caption into TextBox1, and the event raised for the button losing the check is ignored by
    ''' the Checked test.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton1.Checked = True Then
            TextBox1.Text = RadioButton1.Text
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton2.Checked = True Then
            TextBox1.Text = RadioButton2.Text
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton3.Checked = True Then
            TextBox1.Text = RadioButton3.Text
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton4.Checked = True Then
            TextBox1.Text = RadioButton4.Text
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton5.Checked = True Then
            TextBox1.Text = RadioButton5.Text
        End If
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton6.Checked = True Then
            TextBox1.Text = RadioButton6.Text
        End If
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton7.Checked = True Then
            TextBox1.Text = RadioButton7.Text
        End If
    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton8.Checked = True Then
            TextBox1.Text = RadioButton8.Text
        End If
    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton9.Checked = True Then
            TextBox1.Text = RadioButton9.Text
        End If
    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton10.Checked = True Then
            TextBox1.Text = RadioButton10.Text
        End If
    End Sub

    Private Sub RadioButton11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton11.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton11.Checked = True Then
            TextBox1.Text = RadioButton11.Text
        End If
    End Sub

    Private Sub RadioButton12_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton12.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton12.Checked = True Then
            TextBox1.Text = RadioButton12.Text
        End If
    End Sub

    Private Sub RadioButton13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton13.Checked = True Then
            TextBox1.Text = RadioButton13.Text
        End If
    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton14.Checked = True Then
            TextBox1.Text = RadioButton14.Text
        End If
    End Sub

    Private Sub RadioButton15_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton15.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton15.Checked = True Then
            TextBox1.Text = RadioButton15.Text
        End If
    End Sub

    Private Sub RadioButton16_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton16.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton16.Checked = True Then
            TextBox1.Text = RadioButton16.Text
        End If
    End Sub

    Private Sub RadioButton17_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton17.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton17.Checked = True Then
            TextBox1.Text = RadioButton17.Text
        End If
    End Sub

    Private Sub RadioButton18_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton18.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton18.Checked = True Then
            TextBox1.Text = RadioButton18.Text
        End If
    End Sub

    Private Sub RadioButton19_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton19.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton19.Checked = True Then
            TextBox1.Text = RadioButton19.Text
        End If
    End Sub

    ''' <summary>
    ''' Shows the four table notes one after another as modal message boxes. Each must be dismissed
    ''' before the next appears.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MsgBox("Класс оконных и балконных  блоков по сопротивлению ветровой нагрузке записывают в виде XY, где X - класс изделия в зависимости от ветровой нагрузки (см. таблицу выше), Y - класс изделия в зависимости от предельного относительного прогиба (см. настоящую таблицу).", MsgBoxStyle.Information, "Примечание 1")
        MsgBox("Основные оконные и балконные блоки должны иметь класс по сопротивлению ветровой нагрузке в зависимости от относительного прогиба не ниже Б (<1/200).", MsgBoxStyle.Information, "Примечание 2")
        MsgBox("Шумозащитные и взломоустойчивые оконные блоки должны иметь класс по сопротивлению ветровой нагрузке в зависимости от относительного прогиба не ниже А (<1/300).", MsgBoxStyle.Information, "Примечание 3")
        MsgBox("Оконные блоки вспомогательных помещений и балконное остекление должны иметь класс по сопротивлению ветровой нагрузке в зависимости от относительного прогиба не ниже В (<1/150).", MsgBoxStyle.Information, "Примечание 4")
    End Sub

    ''' <summary>
    ''' Selecting RadioButton20 shows the pressure entry and sets class "А". Any other choice in
    ''' GroupBox2 unchecks it, which raises this event again and hides the entry, which also
    ''' switches off the pressure check in Command1_Click. TextBox2 keeps its text while hidden.
    ''' </summary>
    Private Sub RadioButton20_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton20.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton20.Checked = False Then
            Label4.Visible = False
            TextBox2.Visible = False
        End If
        If RadioButton20.Checked = True Then
            Label4.Visible = True
            TextBox2.Visible = True
            TextBox3.Text = "А"
        End If
    End Sub

    ''' <summary>
    ''' RadioButton21 to RadioButton25 map in order to the letters Б, В, Г, Д and Е in TextBox3,
    ''' with RadioButton20 giving А. Nothing here hides TextBox2; that is left to RadioButton20's
    ''' own unchecked event.
    ''' </summary>
    Private Sub RadioButton21_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton21.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton21.Checked = True Then
            TextBox3.Text = "Б"
        End If
    End Sub

    Private Sub RadioButton22_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton22.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton22.Checked = True Then
            TextBox3.Text = "В"
        End If
    End Sub

    Private Sub RadioButton23_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton23.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton23.Checked = True Then
            TextBox3.Text = "Г"
        End If
    End Sub

    Private Sub RadioButton24_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton24.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton24.Checked = True Then
            TextBox3.Text = "Д"
        End If
    End Sub

    Private Sub RadioButton25_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton25.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton25.Checked = True Then
            TextBox3.Text = "Е"
        End If
    End Sub

    ''' <summary>
    ''' In GroupBox3 the buttons run top to bottom as RadioButton29, 26, 27 and map to А, Б and В in
    ''' TextBox4. Keep this mapping in step with the picture beside them.
    ''' </summary>
    Private Sub RadioButton29_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton29.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton29.Checked = True Then
            TextBox4.Text = "А"
        End If
    End Sub

    Private Sub RadioButton26_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton26.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton26.Checked = True Then
            TextBox4.Text = "Б"
        End If
    End Sub

    Private Sub RadioButton27_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton27.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton27.Checked = True Then
            TextBox4.Text = "В"
        End If
    End Sub
End Class
