Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' As DBGrid2_CellEnter does for the catalogue, a new current cell of the spec grid updates
    ''' DBGrid1_row/DBGrid1_Col and redraws the part sketch.
    ''' </summary>
    Private Sub DBGrid1_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid1.CellEnter
        DBGrid1_RowColChange()
    End Sub

    ''' <summary>
    ''' A click on Picture1 draws the sketch of the spec grid's current row again, from its A, B,
    ''' C and Тип as they stand now.
    ''' </summary>
    Private Sub Picture1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.Click
        DBGrid1_RowColChange()
    End Sub

    ''' <summary>
    ''' Entering one of the sketch's dimension boxes A, B or C selects its text, so the size typed
    ''' replaces the one before (after the click that entered it has placed the caret).
    ''' </summary>
    Private Sub Text4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text4.Enter
        BeginInvoke(New MethodInvoker(AddressOf Text4.SelectAll))
    End Sub
    Private Sub Text5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text5.Enter
        BeginInvoke(New MethodInvoker(AddressOf Text5.SelectAll))
    End Sub
    Private Sub Text6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text6.Enter
        BeginInvoke(New MethodInvoker(AddressOf Text6.SelectAll))
    End Sub
End Class
