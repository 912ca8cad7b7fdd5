Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters: ivd is set and P1 shown before P1_Click is invoked directly with a fresh
    ''' EventArgs, as if the panel had been clicked.
    ''' </summary>
    Private Sub tsb3_Click(sender As Object, e As EventArgs) Handles tsb3.Click
        ivd = 2
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb4_Click(sender As Object, e As EventArgs) Handles tsb4.Click
        ivd = 3
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb5_Click(sender As Object, e As EventArgs) Handles tsb5.Click
        ivd = 4
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb6_Click(sender As Object, e As EventArgs) Handles tsb6.Click
        ivd = 5
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb7_Click(sender As Object, e As EventArgs) Handles tsb7.Click
        ivd = 6
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb8_Click(sender As Object, e As EventArgs) Handles tsb8.Click
        ivd = 7
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb9_Click(sender As Object, e As EventArgs) Handles tsb9.Click
        ivd = 8
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb10_Click(sender As Object, e As EventArgs) Handles tsb10.Click
        ivd = 9
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb11_Click(sender As Object, e As EventArgs) Handles tsb11.Click
        ivd = 10
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    Private Sub tsb12_Click(sender As Object, e As EventArgs) Handles tsb12.Click
        ivd = 11
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' The last handler in the series repeats the same three steps with the value 12.
    ''' </summary>
    Private Sub tsb13_Click(sender As Object, e As EventArgs) Handles tsb13.Click
        ivd = 12
        P1.Visible = True
        P1_Click(P1, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Fires for any item on ToolStrip2, not one particular button; Command12_Click runs first when
    ''' the query matches, and only then is sys9 copied.
    ''' </summary>
    Private Sub ToolStrip2_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked
        If data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание from спецификация order by por" _
            Then Command12_Click(Command12, New System.EventArgs())
        sys9 = sys8
    End Sub

    ''' <summary>
    ''' Delegates entirely to new_q; nothing on the form is changed here.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        new_q()
    End Sub
End Class
