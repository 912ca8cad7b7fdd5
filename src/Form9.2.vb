' Keeps Form9's option groups consistent: choosing one option enables, disables or selects options
' in other groups, and one combination also shows a warning. Hiding or closing the form re-enables
' and activates Form1.
Option Strict Off
Option Explicit On
Friend Class Form9

    ''' <summary>
    ''' Hides rather than closes, so the form and its selections remain; FormClosed does not fire
    ''' here, so Form1 is re-enabled directly.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Visible = False
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    Private Sub Form9_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' Index 0 disables Option5 entries 0, 3 and 6, and any other index re-enables them; both
        ' branches check Option5(1) and Option5(2).
        If Option1.GetIndex(eventSender) = 0 Then
            ' Unchecking also raises CheckedChanged, so only the newly checked button acts.
            If eventSender.Checked Then
                Option5(0).Enabled = False
                Option5(1).Checked = True
                Option5(3).Enabled = False
                Option5(2).Checked = True
                Option5(6).Enabled = False
            End If
        Else
            If eventSender.Checked Then
                Option5(0).Enabled = True
                Option5(1).Checked = True
                Option5(3).Enabled = True
                Option5(2).Checked = True
                Option5(6).Enabled = True
            End If
        End If
    End Sub

    Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If Option3.GetIndex(eventSender) = 8 Then
            ' Forcing Option4(3) runs Option4_CheckedChanged, which then disables Frame3.
            If eventSender.Checked Then Option4(3).Checked = True
        End If
    End Sub

    Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
        If Option4.GetIndex(eventSender) = 3 Then
            If eventSender.Checked Then Frame3.Enabled = False
        End If
        If Option4.GetIndex(eventSender) = 10 Or Option4.GetIndex(eventSender) = 2 Then
            If eventSender.Checked Then Frame3.Enabled = True
        End If
        ' Choosing Option4 index 10 or 2 while Option3(8) is checked moves the selection to
        ' Option3(4) and warns that rails with holes may be at most 25 m long.
        If (Option4.GetIndex(eventSender) = 10 Or Option4.GetIndex(eventSender) = 2) And Option3(8).Checked Then
            If eventSender.Checked Then
                Option3(4).Checked = True
                MsgBox("рельсы с отверстиями длиной не более 25м!", MsgBoxStyle.Exclamation, "Длина рельса")
            End If
        End If
    End Sub

End Class
