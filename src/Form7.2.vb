''' <summary>
''' Dialog where Check1 turns on automatic selection of an Option3 button from the checked pair of
''' Option2 buttons, and Check2 shows or hides Text3 with Label3. The ich flag is 1 while ch runs
''' from a handler, so Option3's handler can tell automatic selections from user clicks. A manual
''' Option3 choice clears Check1. Command1 or closing re-enables and activates Form1.
''' </summary>
Friend Class Form7
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' 1 only while ch runs from a handler, otherwise 0.
    ''' </summary>
    Dim ich As Short


    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ich = 1

        ' Checking Check1 applies the mapping at once; unchecking also calls ch, which returns
        ' immediately.
        Call ch()

        ich = 0
    End Sub


    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
        If Check2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Text3.Visible = False
            Label3.Visible = False
        End If

        If Check2.CheckState = System.Windows.Forms.CheckState.Checked Then
            Text3.Visible = True
            Label3.Visible = True
        End If
    End Sub


    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Hides rather than closes, so control states persist for the next showing.
        Me.Visible = False
        Form1.Enabled = True
        Form1.Activate()
    End Sub


    Private Sub Form7_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Reapplies Check2's visibility rule whenever the form is activated again; an
        ' indeterminate state changes neither control.
        If Check2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Text3.Visible = False
            Label3.Visible = False
        End If

        If Check2.CheckState = System.Windows.Forms.CheckState.Checked Then
            Text3.Visible = True
            Label3.Visible = True
        End If
    End Sub

    Private Sub Form7_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        ' The event fires for the button losing its check as well, so only the newly checked one
        ' runs ch.
        If eventSender.Checked Then

            Dim Index As Short = Option2.GetIndex(eventSender)

            ich = 1

            Call ch()

            ich = 0

        End If
    End Sub

    ''' <summary>
    ''' Only an Option2 index 0–2 paired with 3 or 4 selects an Option3 button; for example 2 with 3
    ''' selects Option3(4). Setting Checked raises Option3_CheckedChanged synchronously.
    ''' </summary>
    Private Sub ch()
        If Check1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Exit Sub
        End If


        'спаренный двойной
        If Option2(0).Checked = True And Option2(4).Checked = True Then
            Option3(8).Checked = True
        End If

        'спаренный тройной
        If Option2(0).Checked = True And Option2(3).Checked = True Then
            Option3(5).Checked = True
        End If


        'раздельный двойной
        If Option2(1).Checked = True And Option2(4).Checked = True Then
            Option3(8).Checked = True
        End If


        'раздельный тройной
        If Option2(1).Checked = True And Option2(3).Checked = True Then
            Option3(5).Checked = True
        End If


        'раздельно-спаренный двойной
        If Option2(2).Checked = True And Option2(4).Checked = True Then
            Option3(6).Checked = True
        End If

        'раздельно-спаренный тройной
        If Option2(2).Checked = True And Option2(3).Checked = True Then
            Option3(4).Checked = True
        End If
    End Sub



    Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If eventSender.Checked Then

            Dim Index As Short = Option3.GetIndex(eventSender)

            ' Selections made by ch arrive with ich = 1 and keep Check1 on; a user click turns
            ' automatic mode off.
            If ich = 1 Then Exit Sub

            Check1.CheckState = System.Windows.Forms.CheckState.Unchecked

        End If
    End Sub
End Class
