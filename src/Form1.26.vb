Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' As DBGrid2_CellEnter does for the catalogue, a new current cell of the spec grid updates
    ''' DBGrid1_row/DBGrid1_Col and redraws the part sketch.
    ''' </summary>
    Private Sub DBGrid1_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid1.CellEnter
        DBGrid1_RowColChange()
    End Sub
End Class
