Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the document named in szap (help, standard or series file) with the program the system
    ''' keeps for its type. A missing file is reported and nothing is opened. Mono does not open a
    ''' document through Process.Start(file) under Linux, so there the file goes to xdg-open.
    ''' </summary>
    Private Sub zap()
        If Not IO.File.Exists(szap) Then
            MsgBox("Не найден искомый файл справочной информации " + szap, MsgBoxStyle.Critical, "Ошибка")
            Exit Sub
        End If
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            xdg_open(szap)
        Else
            System.Diagnostics.Process.Start(szap)
        End If
    End Sub

    ''' <summary>Hands a file or folder to the Linux system opener.</summary>
    Private Sub xdg_open(ByVal s As String)
        System.Diagnostics.Process.Start("xdg-open", """" + s.Replace("\", "/") + """")
    End Sub

    ''' <summary>
    ''' Loads the foundation bolt catalogue (toolbar button 26) with the order that itbt picks: 0
    ''' bolts, 1 studs, 2 nuts. The menu items bolt, shp and ga carry the choice, as when it is
    ''' changed from the grid's context menu. Nothing happens while button 26 is disabled (no valid
    ''' key), as for a click on it.
    ''' </summary>
    Private Sub tbbb()
        If Not ToolStripButton26.Enabled Then Exit Sub
        bolt.Checked = (itbt = 0)
        shp.Checked = (itbt = 1)
        ga.Checked = (itbt = 2)
        sha.Checked = False
        ToolStrip1_ItemClicked(ToolStrip1, New ToolStripItemClickedEventArgs(ToolStripButton26))
    End Sub

    'Выбрана шпилька
    Private Sub shp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shp.Click
        shp.Checked = True
        sys9 = sys8
        bolt.Checked = False : ga.Checked = False : sha.Checked = False
        If shp.Checked = True Then Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ шпилек ) - правая кнопка мышки менять заказ"
    End Sub

    'Выбрана шайба
    Private Sub sha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sha.Click
        sha.Checked = True
        sys9 = sys8
        bolt.Checked = False : shp.Checked = False : ga.Checked = False
        If sha.Checked = True Then Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ шайб ) - правая кнопка мышки менять заказ"
    End Sub

    ' vg and vsh have no order of their own in the catalogue: checking one clears every other item.
    Private Sub vg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vg.Click
        vg.Checked = True
        sys9 = sys8
        bolt.Checked = False : shp.Checked = False : ga.Checked = False : sha.Checked = False : vsh.Checked = False
    End Sub

    Private Sub vsh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vsh.Click
        vsh.Checked = True
        sys9 = sys8
        bolt.Checked = False : shp.Checked = False : ga.Checked = False : sha.Checked = False : vg.Checked = False
    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
    End Sub
End Class
