' A dialog that toggles which Option1 radio buttons are shown and checked, based on the current
' row of Form1.DBGrid2, with rows above index 23 getting a reduced set. Load and Activated apply
' the row rule when the dialog appears, and the CheckedChanged handler re-applies it whenever
' buttons 3, 4 or 5 are selected. Command1 hides the dialog and hands focus back to Form1.
Option Strict Off
Option Explicit On
Partial Friend Class rezina
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides the dialog instead of closing it, so the instance and its radio-button states stay in
    ''' place for the next time it is shown.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Visible = False
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    ''' <summary>
    ''' Runs each time the dialog is activated, so the layout follows whatever grid row is current
    ''' at that moment. For row 24, the net result is that 3, 5, 8, 9 and 11–14 are hidden and 4 and
    ''' 10 are checked. For row 23, buttons 3 and 5 are shown, and 9 and 11–14 are shown only if 4
    ''' is already checked.
    ''' </summary>
    Private Sub rezina_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1(3).Visible = False
            Option1(5).Visible = False
            ' Checking 4 here also raises Option1_CheckedChanged for index 4 if it was not already
            ' checked.
            Option1(4).Checked = True
            Option1(7).Visible = True
            Option1(8).Visible = False
            Option1(9).Visible = True
            Option1(10).Visible = True
            Option1(11).Visible = True
            Option1(12).Visible = True
            Option1(13).Visible = True
            Option1(14).Visible = True

            Option1(10).Checked = True
        Else
            Option1(3).Visible = True
            Option1(5).Visible = True
            If Option1(4).Checked Then
                Option1(9).Visible = True
                Option1(11).Visible = True
                Option1(12).Visible = True
                Option1(13).Visible = True
                Option1(14).Visible = True
            End If
        End If

        ' Runs after the block above has made 9 and 11–14 visible, so for rows above 23 those
        ' buttons end up hidden.
        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1(9).Visible = False
            Option1(11).Visible = False
            Option1(12).Visible = False
            Option1(13).Visible = False
            Option1(14).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Runs once when the form is loaded. It handles only rows above 23, and it ends with the same
    ''' net layout as Activated for those rows.
    ''' </summary>
    Private Sub rezina_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1(3).Visible = False
            Option1(5).Visible = False
            Option1(4).Checked = True
            Option1(7).Visible = True
            Option1(8).Visible = False
            Option1(9).Visible = True
            Option1(10).Visible = True
            Option1(11).Visible = True
            Option1(12).Visible = True
            Option1(13).Visible = True
            Option1(14).Visible = True

            Option1(10).Checked = True
        End If

        If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then
            Option1(9).Visible = False
            Option1(11).Visible = False
            Option1(12).Visible = False
            Option1(13).Visible = False
            Option1(14).Visible = False
        End If

    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' CheckedChanged fires for both the button being cleared and the one being set, so only
        ' the newly checked button does any work. The late-bound .Checked call depends on Option
        ' Strict Off.
        If eventSender.Checked Then

            Dim Index As Short = Option1.GetIndex(eventSender)

            If Index = 4 Then
                Option1(7).Visible = True
                Option1(8).Visible = False
                If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then Option1(9).Visible = False
                If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then Option1(9).Visible = True
                Option1(10).Visible = True
                If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then Option1(11).Visible = False
                If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then Option1(11).Visible = True
                If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then Option1(12).Visible = False
                If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then Option1(12).Visible = True
                If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then Option1(13).Visible = False
                If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then Option1(13).Visible = True
                If Form1.DBGrid2.CurrentCell.RowIndex > 23 Then Option1(14).Visible = False
                If Form1.DBGrid2.CurrentCell.RowIndex <= 23 Then Option1(14).Visible = True
                ' Checking 10 raises this handler again with index 10, which matches neither
                ' branch, so nothing more changes.
                Option1(10).Checked = True
            End If
            ' For 3 or 5, the layout does not depend on the grid row: 11 and 14 are hidden and
            ' 7–10, 12 and 13 are shown.
            If Index = 3 Or Index = 5 Then
                Option1(7).Visible = True
                Option1(8).Visible = True
                Option1(9).Visible = True
                Option1(10).Visible = True
                Option1(11).Visible = False
                Option1(12).Visible = True
                Option1(13).Visible = True
                Option1(14).Visible = False
                Option1(10).Checked = True
            End If
        End If

    End Sub

End Class
