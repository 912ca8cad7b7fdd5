''' <summary>
''' Dialog for entering window-block dimensions and picking wind-load class options; it returns
''' control to Form1 by re-enabling and activating it whenever it is hidden through Command1 or
''' closed. The b_start flag keeps most CheckedChanged handlers inert until the form's first
''' Activated event, so the initial control states set before the form is shown do not overwrite
''' text boxes or toggle visibility. _Option2_3 and _Option2_4 each enable a different subset of
''' RadioButton1–19 and check the first button of that subset, and the checked button's caption is
''' then copied into TextBox1. RadioButton20–25 write a letter into TextBox3 and RadioButton26, 27
''' and 29 write one into TextBox4. Command1 validates the sizes and, when visible, the pressure
''' before hiding the form.
''' </summary>
Friend Class Form77
    Inherits System.Windows.Forms.Form
    Dim ich As Short
    ''' <summary>
    ''' Starts False and is set True only at the end of Form77_Activated, and nothing shown ever
    ''' resets it. While it is False, every CheckedChanged handler except the empty _Option2_2 one
    ''' exits immediately.
    ''' </summary>
    Dim b_start As Boolean = False
    ''' <summary>
    ''' Shows Text3 and Label3 only while Check3 is checked. The Indeterminate state matches neither
    ''' test, so in that state the current visibility is left as it is.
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

        ' Val parses only the leading number, so an empty or non-numeric entry becomes 0 and is
        ' rejected. For example, "1200мм" becomes 1200 and passes, while "-5" fails. Or does not
        ' short-circuit, so both fields are always parsed.
        If Val(Text1.Text) <= 0 Or Val(Text2.Text) <= 0 Then
            MsgBox("Задайте размер оконного блока (коробки).", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Размеры")

        ElseIf Val(Me.TextBox2.Text) <= 2000 And Me.TextBox2.Visible Then
            ' The pressure check applies only while TextBox2 is visible, which happens only after
            ' RadioButton20 is checked. The limit is strict: an entry of 2000 is rejected and 2001
            ' passes. And is not short-circuiting, so TextBox2 is parsed even when hidden.
            MsgBox("Значение заданного ветрового давления должно быть более 2000Па.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Давление")

        Else
            ' The form is hidden rather than closed, so the instance and its entered values stay
            ' available. FormClosed does not run on hide, which is why Form1 is re-enabled and
            ' activated here as well.
            Me.Visible = False
            Form1.Enabled = True
            Form1.Activate()
        End If

    End Sub

    ''' <summary>
    ''' Check3's own handler is suppressed while b_start is False, so Text3 and Label3 are brought
    ''' in line with Check3 here before the flag is raised. This runs on every activation, not only
    ''' the first, but raising b_start again has no further effect.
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
    ''' Closing through the window frame skips Command1's validation, but it still re-enables and
    ''' reactivates Form1 so the caller does not stay locked.
    ''' </summary>
    Private Sub Form77_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.Activate()
    End Sub



    Private Sub _Option2_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Option2_2.CheckedChanged

    End Sub


    ''' <summary>
    ''' Enables RadioButton1–6, disables 7–19 and checks RadioButton1. Because b_start is already
    ''' True at this point, RadioButton1's handler then fills TextBox1. Setting Checked raises
    ''' CheckedChanged only if RadioButton1 was not already checked. A disabled radio button can
    ''' still be checked from code, so the order of these assignments does not matter.
    ''' </summary>
    Private Sub _Option2_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Option2_3.CheckedChanged
        If b_start = False Then Exit Sub
        If _Option2_3.Checked = False Then Exit Sub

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


    End Sub


    ''' <summary>
    ''' Mirror of _Option2_3 for the other range: it checks RadioButton7, enables 7–19 and disables
    ''' 1–6. TextBox1 then takes RadioButton7's caption through its handler, if RadioButton7 was not
    ''' already checked.
    ''' </summary>
    Private Sub _Option2_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Option2_4.CheckedChanged
        If b_start = False Then Exit Sub
        If _Option2_4.Checked = False Then Exit Sub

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


    End Sub

    ''' <summary>
    ''' Disables GroupBox1 as a whole without unchecking any radio button or clearing TextBox1, so
    ''' TextBox1 keeps the last caption copied into it.
    ''' </summary>
    Private Sub _Option2_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Option2_5.CheckedChanged
        If b_start = False Then Exit Sub
        If _Option2_5.Checked = False Then Exit Sub
        GroupBox1.Enabled = False


    End Sub

    ''' <summary>
    ''' Within one container, CheckedChanged fires both for the button that is being unchecked and
    ''' for the one being checked. The Checked = False guard makes sure only the newly selected
    ''' button writes its caption. RadioButton1–19 all follow this same pattern.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton1.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton1.Text


    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton2.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton2.Text

    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton3.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton3.Text
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton4.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton4.Text
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton5.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton5.Text
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton6.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton6.Text
    End Sub

    ''' <summary>
    ''' RadioButton7–19 are only enabled through _Option2_4, and code checks RadioButton7 first when
    ''' that option is chosen.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton7.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton7.Text
    End Sub
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton8.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton8.Text
    End Sub

    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton9.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton9.Text
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton10.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton10.Text
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton11.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton11.Text
    End Sub

    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton12.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton12.Text
    End Sub

    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton13.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton13.Text
    End Sub

    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton14.Checked = False Then Exit Sub

        TextBox1.Text = RadioButton14.Text
    End Sub

    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton15.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton15.Text
    End Sub

    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton16.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton16.Text

    End Sub

    Private Sub RadioButton17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton17.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton17.Text
    End Sub
    Private Sub RadioButton18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton18.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton18.Text
    End Sub

    Private Sub RadioButton19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton19.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton19.Checked = False Then Exit Sub
        TextBox1.Text = RadioButton19.Text
    End Sub

    ''' <summary>
    ''' Each MsgBox is modal, so the four notes appear one after another and the next one opens only
    ''' after the previous one is dismissed. The notes say the class is written as XY and give the
    ''' minimum relative-deflection letter class for each kind of window block.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        MsgBox("Класс оконных и балконных  блоков по сопротивлению ветровой нагрузке записывают в виде XY, где X - класс изделия в зависимости от ветровой нагрузки (см. таблицу выше), Y - класс изделия в зависимости от предельного относительного прогиба (см. настоящую таблицу).", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Примечание 1")
        MsgBox("Основные оконные и балконные блоки должны иметь класс по сопротивлению ветровой нагрузке в зависимости от относительного прогиба не ниже Б (<1/200).", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Примечание 2")
        MsgBox("Шумозащитные и взломоустойчивые оконные блоки должны иметь класс по сопротивлению ветровой нагрузке в зависимости от относительного прогиба не ниже А (<1/300).", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Примечание 3")
        MsgBox("Оконные блоки вспомогательных помещений и балконное остекление должны иметь класс по сопротивлению ветровой нагрузке в зависимости от относительного прогиба не ниже В (<1/150).", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Примечание 4")

    End Sub

    ''' <summary>
    ''' Unlike the other letter buttons, this handler acts on both states. Unchecking it hides
    ''' Label4 and TextBox2, which also switches off Command1's pressure check because that check
    ''' tests TextBox2.Visible. Checking it shows them and sets TextBox3 to А. The value of TextBox2
    ''' is kept when it is hidden.
    ''' </summary>
    Private Sub RadioButton20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton20.CheckedChanged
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
    ''' RadioButton21–25 set TextBox3 to Б, В, Г, Д and Е in turn. Only RadioButton20's handler
    ''' shows or hides Label4 and TextBox2; these handlers never change that visibility.
    ''' </summary>
    Private Sub RadioButton21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton21.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton21.Checked = False Then Exit Sub
        TextBox3.Text = "Б"
    End Sub

    Private Sub RadioButton22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton22.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton22.Checked = False Then Exit Sub
        TextBox3.Text = "В"
    End Sub

    Private Sub RadioButton23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton23.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton23.Checked = False Then Exit Sub
        TextBox3.Text = "Г"
    End Sub

    Private Sub RadioButton24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton24.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton24.Checked = False Then Exit Sub
        TextBox3.Text = "Д"
    End Sub

    Private Sub RadioButton25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton25.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton25.Checked = False Then Exit Sub
        TextBox3.Text = "Е"
    End Sub

    ''' <summary>
    ''' TextBox4 holds a letter separate from TextBox3's. The button numbers do not follow letter
    ''' order: RadioButton29 gives А, RadioButton26 gives Б and RadioButton27 gives В.
    ''' </summary>
    Private Sub RadioButton29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton29.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton29.Checked = False Then Exit Sub
        TextBox4.Text = "А"

    End Sub

    Private Sub RadioButton26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton26.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton26.Checked = False Then Exit Sub
        TextBox4.Text = "Б"
    End Sub

    Private Sub RadioButton27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton27.CheckedChanged
        If b_start = False Then Exit Sub
        If RadioButton27.Checked = False Then Exit Sub
        TextBox4.Text = "В"
    End Sub

End Class
