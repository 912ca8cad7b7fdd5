Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ' Node types in the order of their menus: the code kept in si_mgs, the label Button4 puts in
    ' column 5 of dgv_upg, and the name that m_gsu1 gives the files of the converted workbook.
    Dim s_uzel_kod() As String = {"upg", "upv", "ukr", "ukm", "upg_p", "upv_p", "ukp", "upl", "uns"}
    Dim s_uzel_tip() As String = {"УПГ", "УПВ", "УКР", "УКМ", "УПГ-П", "УПВ-П", "УКП", "УПЛ", "УНС"}
    Dim s_uzel_fil() As String = {"panel_gorizont", "panel_vertikal", "krovlya_rulon", "krovlya_membrana", "panel_gorizont_p", "panel_vertikal_p", "krovlya_panel", "proflist", "naves"}

    ''' <summary>
    ''' Opens the nodes panel for the node type in si_mgs. ListBox1 gets the type's node list, one
    ''' "name,unit,title" line per node sheet, from the _u.gsu file that m_gsu1 wrote. m_p1 to m_p20
    ''' get the type's parameters as "value - [ label ]": label and default value stand in columns A
    ''' and B of rows 1 to 20 of the workbook's second sheet (_2.gsu), a value the user set (spar_)
    ''' stands over the default. A parameter without a label is hidden.
    ''' </summary>
    Private Sub make_sp()
        Dim i, n As Short
        Dim s_u(), s_zn(), s_lab() As String
        Dim m_p() As ToolStripMenuItem = uzel_mp()

        n = uzel_ind(s_uzel_kod, UBound(s_uzel_kod), si_mgs)
        s_u = uzel_gsu(uzel_file(n) & "u.gsu")
        If s_u Is Nothing Then
            MsgBox("Нет списка узлов " & uzel_file(n) & "u.gsu. Выполните конвертацию файла Excel.", MsgBoxStyle.Exclamation, "Спецификация на узлы")
            Exit Sub
        End If
        ListBox1.Items.Clear()
        For i = 1 To Val(s_u(0))
            ListBox1.Items.Add(s_u(i))
        Next
        s_zn = uzel_param(n, s_lab)
        For i = 1 To 20
            m_p(i - 1).Text = s_zn(i) & " - [ " & s_lab(i) & " ]"
            m_p(i - 1).Visible = s_lab(i) <> ""
        Next

        ' The reverse of Command11_Click: the node table takes the place of the reference grid,
        ' whose frame caption is kept for the way back.
        If DBGrid2.Visible Then s_frame2 = Frame2.Text
        DBGrid2.Visible = False
        dgv_upg.Visible = True
        Frame2.Text = "Спецификация на узлы - " & uzel_menu(n).Text
        m_param.Enabled = True
        ListBox1.Visible = True : Button4.Visible = True : Button5.Visible = True : Button6.Visible = True : Button7.Visible = True : Button8.Visible = True
        Label7.Visible = True : Label6.Visible = True : ComboBox1.Visible = True : ComboBox2.Visible = True : CheckBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Counts the materials of the nodes in dgv_upg and puts them into DBGrid1 above its current
    ''' row, as Button8 puts the nodes. A node's sheet (its .gsu file, found by its place in the
    ''' node list) gives from row 5 on one material a row: A mark, B designation, C name (a row
    ''' without it is skipped), D amount for one unit of the node, E unit mass, F note, and P may
    ''' name a parameter (its label) by whose value the amount is multiplied. The amount is then
    ''' multiplied by the node's quantity (column 2 of dgv_upg). i_podchet: 1 lists each node
    ''' apart under a ">" row with its name; 2 makes one list of all nodes, equal materials added
    ''' up; 3 makes such a list for each node type under a ">" row with the type.
    ''' </summary>
    Private Sub podch()
        Dim i, j, k, n, i_gr, n_gr, n_mat As Short
        Dim d_uz, d_m As Double
        Dim s_g As String
        Dim s_u(), s_f(), s_zn(), s_lab(), s_m(), s_gr() As String
        Dim s_mat()() As String
        Dim d_kol() As Double
        Dim m_p() As ToolStripMenuItem = uzel_mp()

        If dgv_upg.RowCount = 0 Then
            MsgBox("Для создания спецификации узлов необходимо добавить в спецификацию узлов из списка сами узлы.", MsgBoxStyle.Exclamation, "Подсчет спецификации на узлы")
            Exit Sub
        End If
        For i = 0 To dgv_upg.RowCount - 1
            If Val(dgv_upg(2, i).Value & "") = 0 Then
                MsgBox("Задайте количество для всех узлов в таблице.", MsgBoxStyle.Exclamation, "Спецификация на узлы")
                Exit Sub
            End If
        Next

        For i = 0 To dgv_upg.RowCount - 1
            n = uzel_ind(s_uzel_tip, UBound(s_uzel_tip), dgv_upg(5, i).Value & "")
            If n < 0 Then GoTo 1
            ' The node list's line j describes sheet j + 2, whose file ends in "_<j + 2>.gsu".
            s_f = Nothing
            s_u = uzel_gsu(uzel_file(n) & "u.gsu")
            If Not s_u Is Nothing Then
                For j = 1 To UBound(s_u)
                    If Split(s_u(j), ",")(0) = dgv_upg(0, i).Value & "" Then s_f = uzel_gsu(uzel_file(n) & Format(j + 2, "0") & ".gsu")
                Next
            End If
            If s_f Is Nothing Then
                MsgBox("Нет данных узла " & dgv_upg(0, i).Value & " (" & s_uzel_tip(n) & "). Выполните конвертацию файла Excel.", MsgBoxStyle.Exclamation, "Подсчет спецификации на узлы")
                Exit Sub
            End If
            ' For the type on the panel the values are those its m_p captions show (vvodznach keeps
            ' no array for every type).
            s_zn = uzel_param(n, s_lab)
            If s_uzel_kod(n) = si_mgs Then
                For j = 1 To 20
                    k = InStr(m_p(j - 1).Text, " - [")
                    If k > 0 Then s_zn(j) = Microsoft.VisualBasic.Left(m_p(j - 1).Text, k - 1)
                Next
            End If

            d_uz = Val(Replace(dgv_upg(2, i).Value & "", ",", "."))
            s_g = ""
            If i_podchet = 1 Then s_g = dgv_upg(0, i).Value & " " & s_f(102) & " - " & dgv_upg(2, i).Value & " " & dgv_upg(1, i).Value
            If i_podchet = 3 Then s_g = uzel_menu(n).Text
            i_gr = uzel_ind(s_gr, n_gr - 1, s_g)
            If i_podchet = 1 Or i_podchet = 2 And n_gr = 0 Or i_podchet = 3 And i_gr < 0 Then
                ReDim Preserve s_gr(n_gr)
                s_gr(n_gr) = s_g
                i_gr = n_gr
                n_gr = n_gr + 1
            End If

            ' Cell (column c, row r) is line (c - 1) * 102 + r of the node's file.
            For k = 4 To 101
                If s_f(204 + k) = "" Then GoTo 2
                d_m = Val(Replace(s_f(306 + k), ",", ".")) * d_uz
                If s_f(1530 + k) <> "" Then
                    j = uzel_ind(s_lab, UBound(s_lab), s_f(1530 + k))
                    If j > 0 Then d_m = d_m * Val(Replace(s_zn(j), ",", "."))
                End If
                s_m = New String() {Format(i_gr, "0"), s_f(k), s_f(102 + k), s_f(204 + k), s_f(408 + k), s_f(510 + k)}
                For j = 0 To n_mat - 1
                    If String.Join(vbTab, s_mat(j)) = String.Join(vbTab, s_m) Then Exit For
                Next
                If j = n_mat Then
                    ReDim Preserve s_mat(n_mat)
                    ReDim Preserve d_kol(n_mat)
                    s_mat(n_mat) = s_m
                    n_mat = n_mat + 1
                End If
                d_kol(j) = d_kol(j) + d_m
2:
            Next
1:
        Next

        For i_gr = 0 To n_gr - 1
            If s_gr(i_gr) <> "" Then
                i = uzel_stroka()
                DBGrid1(0, i).Value = ">"
                DBGrid1(2, i).Value = s_gr(i_gr)
            End If
            For k = 0 To n_mat - 1
                If s_mat(k)(0) <> Format(i_gr, "0") Then GoTo 3
                i = uzel_stroka()
                DBGrid1(0, i).Value = s_mat(k)(1)
                DBGrid1(1, i).Value = s_mat(k)(2)
                DBGrid1(2, i).Value = s_mat(k)(3)
                DBGrid1(3, i).Value = Format(d_kol(k), "0.##")
                DBGrid1(4, i).Value = s_mat(k)(4)
                DBGrid1(5, i).Value = s_mat(k)(5)
3:
            Next
        Next
    End Sub

    ''' <summary>Inserts an empty row above DBGrid1's current row (at the end when there is none) and gives its index.</summary>
    Private Function uzel_stroka() As Short
        If DBGrid1.CurrentCell Is Nothing Then DBGrid1.CurrentCell = DBGrid1(0, DBGrid1.RowCount - 1)
        If DBGrid1.CurrentCell.RowIndex = (DBGrid1.RowCount - 1) Then
            DBGrid1.Rows.Add(1)
        Else
            DBGrid1.Rows.Insert(DBGrid1.CurrentCell.RowIndex)
        End If
        Return DBGrid1.CurrentCell.RowIndex - 1
    End Function

    ''' <summary>Path of the converted workbook of node type n up to the file's own ending ("u.gsu", "2.gsu", "5.gsu").</summary>
    Private Function uzel_file(ByVal n As Short) As String
        Return stempdir_ & "gipro_uzel_" & s_uzel_fil(n) & "_user_"
    End Function

    ''' <summary>
    ''' The parameter values 1 to 20 of node type n, and their labels in s_lab: from the _2.gsu file,
    ''' a value the user set in the type's spar_ array over the default. A value saved unset comes
    ''' back from the .spc file as "#ERROR 448#" (what WriteLine writes for Nothing).
    ''' </summary>
    Private Function uzel_param(ByVal n As Short, ByRef s_lab() As String) As String()
        Dim j As Short
        Dim s_2() As String = uzel_gsu(uzel_file(n) & "2.gsu")
        Dim s_sp() As String = Nothing
        Dim s_zn(20) As String
        ReDim s_lab(20)
        If n = 0 Then s_sp = spar_upg
        If n = 1 Then s_sp = spar_upv
        If n = 2 Then s_sp = spar_ukr
        If n = 3 Then s_sp = spar_ukm
        If n = 4 Then s_sp = spar_upg_p
        If n = 5 Then s_sp = spar_upv_p
        If n = 6 Then s_sp = spar_ukp
        For j = 1 To 20
            If Not s_2 Is Nothing Then
                s_lab(j) = s_2(j - 1)
                s_zn(j) = s_2(313 + j)
            End If
            If Not s_sp Is Nothing Then
                If s_sp(j) <> "" And s_sp(j) <> "#ERROR 448#" Then s_zn(j) = s_sp(j)
            End If
        Next
        Return s_zn
    End Function

    ''' <summary>Every value of a .gsu file in order (one a line), or Nothing when it can't be read.</summary>
    Private Function uzel_gsu(ByVal s_file As String) As String()
        Dim s As String
        Dim i As Integer
        Dim s_m(-1) As String
        On Error GoTo m_err
        FileOpen(1, s_file, OpenMode.Input)
        Do While Not EOF(1)
            Input(1, s)
            ReDim Preserve s_m(i)
            s_m(i) = s
            i = i + 1
        Loop
        FileClose(1)
        Return s_m
m_err:
        FileClose(1)
        Return Nothing
    End Function

    ''' <summary>Index of the first of s_m(0) to s_m(i_max) equal to s; -1 when there is none (i_max = -1: s_m may be Nothing).</summary>
    Private Function uzel_ind(ByVal s_m() As String, ByVal i_max As Short, ByVal s As String) As Short
        Dim i As Short
        For i = 0 To i_max
            If s_m(i) = s Then Return i
        Next
        Return -1
    End Function

    Private Function uzel_mp() As ToolStripMenuItem()
        Return New ToolStripMenuItem() {m_p1, m_p2, m_p3, m_p4, m_p5, m_p6, m_p7, m_p8, m_p9, m_p10, m_p11, m_p12, m_p13, m_p14, m_p15, m_p16, m_p17, m_p18, m_p19, m_p20}
    End Function

    Private Function uzel_menu(ByVal n As Short) As ToolStripMenuItem
        Return New ToolStripMenuItem() {m_upg, m_upv, m_ukr, m_ukm, m_upg_p, m_upv_p, m_ukp, m_upl, m_uns}(n)
    End Function
End Class
