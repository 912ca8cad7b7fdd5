Option Strict Off
Option Explicit On
''' <summary>
''' Radio groups keep the order consistent: picking the over-25 m length forces "no holes", and
''' choosing holes turns the hole-placement group back on.
''' </summary>
Friend Class Form9
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Hiding instead of closing keeps this form instance and its current selections for the next
    ''' time it is shown.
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
        ' CheckedChanged fires both on the button losing its check and on the one gaining it, so
        ' only the newly checked button is handled; eventSender is late-bound here.
        If Not eventSender.Checked Then Return
        Dim Index As Short = Option1.GetIndex(eventSender)
        ' Option5 spans frames: 0/1 are profile X/Y, 2/3/6 straightness C/B/A. Category 0 allows
        ' only Y and C.
        Select Case Index
            Case 0
                Option5(0).Enabled = False
                Option5(1).Checked = True
                Option5(3).Enabled = False
                Option5(2).Checked = True
                Option5(6).Enabled = False
            Case Else
                Option5(0).Enabled = True
                Option5(1).Checked = True
                Option5(3).Enabled = True
                Option5(2).Checked = True
                Option5(6).Enabled = True
        End Select
    End Sub
    Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If Not eventSender.Checked Then Return
        Dim Index As Short = Option3.GetIndex(eventSender)
        Select Case Index
            ' Index 8 is the over-25 m length; checking "no holes" runs the Option4 handler, which
            ' disables the placement group.
            Case 8
                Option4(3).Checked = True
        End Select
    End Sub
    Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
        If Not eventSender.Checked Then Return
        Dim Index As Short = Option4.GetIndex(eventSender)
        Select Case Index
            Case 3 'нет отверстий
                Frame3.Enabled = False
            Case 10, 2
                Frame3.Enabled = True
        End Select
        ' Example: length at index 8, then "2 holes" (index 2) makes the length 25 m (index 4),
        ' whose handler does nothing, so no loop.
        If (Index = 10 Or Index = 2) And Option3(8).Checked Then Option3(4).Checked = True : MsgBox("рельсы с отверстиями длиной не более 25м!", MsgBoxStyle.Exclamation, "Длина рельса")
    End Sub

End Class
