' Dispatches every click on the form's main tool strip. Command buttons edit the specification
' grid DBGrid1, write a Lisp drawing script from it, or open help, schemes and standard documents.
' Buttons 18 and up pick a reference table, putting its caption into Frame2.Text and its query or
' table name into data2_RecordSource. The button number is read from the tail of the clicked
' item's name and routed by one Select Case, with GoTo labels jumping between and out of branches.
' After the Select, a chosen table is loaded through the OleDb connection data2 into DBGrid2, and
' ibut, the last table button, decides which check, scheme and standard buttons stay enabled. The
' markers that the row commands write into columns 0 and 2 of DBGrid1 are the same ones the script
' generator reads back, so both sides must agree on them.
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per click. Every branch shares the locals below and the form-level state ibut,
    ''' data2_RecordSource, DBGrid1_Col/DBGrid1_row and DBGrid2_Col/DBGrid2_row, so a change in one
    ''' branch can alter what the common tail after the Select does.
    ''' </summary>
    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

        ' fl turns True only for table buttons, and it alone decides whether the tail runs the
        ' query in data2_RecordSource and rebinds DBGrid2.
        Dim fl As Boolean
        ' A fresh DataTable is created on each click and becomes DBGrid2's DataSource, so the
        ' previous table is replaced rather than added to.
        Dim db As New DataTable
        ' These Int16 locals mean different things in different branches: i3 is a dialog result in
        ' one place and a row index in another, and itn is a row index or a discarded MsgBox
        ' result. Read each use within its own branch.
        Dim i3, nmax, itn, agv, icol, ibu, sbw, kon, i2, tbut, irow, tpz, ipos, otv, nbut As Int16
        Dim y, z, zz, dl, z2, wf, wtr, x1, dlp, dst, jtr, jfk As Single
        Dim vl0, sx, sy, hz, sname, vlz As String
        ' salt carries a unit stripped from column 2 over to column 5 of the same row in the
        ' script generator. It starts empty so that a row without a unit prints its own column 5
        ' text.
        Dim salt As String = ""
        fl = False

        ' Restores DBGrid2 to its full width on every click, converting twips to pixels for the
        ' current screen.
        DBGrid2.Width = VB6.TwipsToPixelsX(12510)
        Frame2.Cursor = Cursors.Default
        ' popFormat_Enabled is cleared on every click and set again only by the foundation bolt
        ' branch, whose caption tells the user to right-click to change the order type.
        popFormat_Enabled = False

        ' The button number is the item name minus its first 15 characters. For ToolStripButton83,
        ' Len is 17, Right(..., 2) gives "83" and Val gives 83. Items must keep that 15-character
        ' prefix, otherwise nbut becomes 0 and no branch matches.
        nbut = Val(Microsoft.VisualBasic.Right(e.ClickedItem.Name, Len(e.ClickedItem.Name) - 15))
        sys9 = sys8

        ' Any table button above 17, except check button 83, becomes the remembered ibut. Button
        ' 83 leaves ibut alone so it can act on the table already shown.
        If nbut > 17 And Not nbut = 83 Then
            ibut = nbut
            ' When the window picture panel Frame3, opened by button 43, is visible, it is closed
            ' and Frame1 and DBGrid1 get back their full widths before the new choice is shown.
            If Frame3.Visible = True Then
                ' i2 is borrowed here to hold ibut while ibut is set to 40 for the length of the
                ' block; ibut is then put back. i2 takes its real role only on the next statement.
                i2 = ibut 'запомнить текущую кнопку
                ibut = 40
                If Frame3.Visible = True Then
                    Frame3.Visible = False
                    Frame1.Width = VB6.TwipsToPixelsX(12825)
                    DBGrid1.Width = VB6.TwipsToPixelsX(12510)
                End If
                ibut = i2 'вернуть текущую кнопку
            End If
        End If

        ' This offset is used by every Case 16 + i2 label below, so table buttons 18..127 map to
        ' labels 16 + 2 .. 125 + 2. It must be set before the Select and after its temporary use
        ' above.
        i2 = 2 'номер начала кнопок справочника

        ' Extras tied to particular tables (notes, rebar checkboxes, the order panel Frame5) are
        ' hidden first. Each table branch then switches back on only the ones it needs.
        If nbut > 17 Then 'если это кнопка - строка справочника
            Label5.Visible = False
            Frame5.Visible = False
            Check1.Visible = False
            Check3.Visible = False
            Line54.Visible = False
            Check2.Enabled = True
            ' Combo2 is enabled only when Check2 is ticked; otherwise its enabled state is left as
            ' it was.
            If Check2.CheckState = System.Windows.Forms.CheckState.Checked Then Combo2.Enabled = True 'комбо2 нужен только при простановки даты в утв.
        End If

        ' 16 + i2 is 18, so this is the same range as above except that button 83 is excluded.
        ' itbt1 = 0 is the default, which the rebar branches override with 1.
        If nbut >= 16 + i2 And Not nbut = 83 Then
            fl = True
            'форма - есть кнопки заказа и поэтому курсор руки на таблице
            itbt1 = 0 ' на dbgrid2
            DBGrid2.Cursor = Cursors.Default
        End If

        ' Buttons 1 to 16 are commands, labels 16 + i2 to 125 + i2 are reference tables and 83 is
        ' the profile check. 83 would also be 81 + i2, but that label is absent among the table
        ' cases, so the literal Case 83 is the one reached.
        Select Case nbut
            Case 1 'blank - номер бланка/исполнитель
                ' Button 1 puts sdir_ into Text14 and shows Form2. Exit Sub then leaves at once,
                ' so the table loading and button enabling at the end of the method do not run.
                Text14.Text = sdir_
                sys9 = sys8
                Form2.Show()
                Exit Sub
            Case 2 'справка по оформ чертежей КМ/КД
                ' szap must be set before each zap() call; the same pair hands a document path
                ' over everywhere in this method.
                szap = sdir_ + "help_AC.pdf"
                zap()
            Case 4 'начало генерации спецификации
                ' Button 4 only resets iof here; the common tail still runs afterwards.
                iof = 0
            Case 5 'Копировать
            Case 6 'Вставить
            Case 7 'новый лист
                If DBGrid1.RowCount > 0 Then
                    ' A YesNo dialog returns 6 for Yes and 7 for No; No leaves the sheet
                    ' untouched.
                    i3 = VB.MsgBox("Если вы не сохранили текущие данные, они будут потеряны. Продолжить ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Создание новой спецификации")
                    If i3 = 7 Or i3 = 2 Then Exit Sub
                End If
                ' irowtext is set to 1 while the sheet is cleared and ends at 0, marking the sheet
                ' as empty again.
                irowtext = 1
                sf = ""
                Me.Text = "ZENMETRO-Спецификация" + " - (" + ")"
                ' Setting RowCount to 1 drops every row but the first, so the grid starts over
                ' with a single row.
                DBGrid1.RowCount = 1
                irowtext = 0 'задание листа не заполнено
            Case 8 ' удаление строки
                ' i_setfocus picks the grid to edit: 1 for DBGrid1, 2 for dgv_upg. An empty target
                ' grid only beeps.
                If DBGrid1.RowCount = 0 And i_setfocus = 1 Then Beep() : Exit Sub
                If dgv_upg.RowCount = 0 And i_setfocus = 2 Then Beep() : Exit Sub

                ' The handler is armed and then jumped over. Any later error in this branch, such
                ' as there being no current row, ends the click silently through label 393.
                On Error GoTo 393
                GoTo 394
393:
                Exit Sub
394:
                If i_setfocus = 1 Then
                    ' The last row of DBGrid1 is never removed, so the grid keeps its trailing
                    ' row.
                    If DBGrid1.CurrentCell.RowIndex = DBGrid1.RowCount - 1 Then 'нельзя удаляемой строкой сделать последнюю
                        Exit Sub
                    End If
                    Dim rr As DataGridViewRow = DBGrid1.CurrentRow
                    DBGrid1.Rows.Remove(rr)
                    If i3 = DBGrid1.RowCount Then
                        itn = i3 - 1
                    Else
                        itn = i3
                    End If
                    If itn < 0 Then
                        itn = 0
                    End If
                End If
                ' dgv_upg rows are removed without a last-row guard.
                If i_setfocus = 2 Then
                    Dim rr As DataGridViewRow = dgv_upg.CurrentRow
                    dgv_upg.Rows.Remove(rr)
                End If
            Case 9 'вставка строки
                ' Same guards as for deletion. In DBGrid1 the last row cannot serve as the insert
                ' position.
                If DBGrid1.RowCount <= 0 And i_setfocus = 1 Then Beep() : Exit Sub
                If dgv_upg.RowCount = 0 And i_setfocus = 2 Then Beep() : Exit Sub

                If i_setfocus = 1 Then
                    If DBGrid1.CurrentCell.RowIndex = DBGrid1.RowCount - 1 Then 'нельзя вставлять строку после последней
                        Beep()
                        Exit Sub
                    End If
                    i3 = DBGrid1.CurrentCell.RowIndex
                    ' Rows.Insert at the current index pushes the current row down, leaving a new
                    ' empty row above it.
                    DBGrid1.Rows.Insert(i3)
                End If
                If i_setfocus = 2 Then
                    i3 = dgv_upg.CurrentCell.RowIndex
                    dgv_upg.Rows.Insert(i3)
                End If
9558:
            ' Each table case sets only the caption in Frame2.Text and data2_RecordSource, which
            ' is either a bare table name or a full SELECT. The query runs once in the common
            ' tail, where a bare name gets SELECT * FROM put in front; button 18, for example,
            ' gives "SELECT * FROM уголок".
            Case 16 + i2
                ' Frame5 is made visible only for tables that use it; it was hidden for every
                ' table button before the Select.
                Frame5.Visible = True
                Frame2.Text = "Уголок равнобокий ГОСТ 8509-93"
                data2_RecordSource = "уголок"
            Case 17 + i2
                Frame5.Visible = True
                Frame2.Text = "Уголок неравнобокий ГОСТ 8510-86"
                data2_RecordSource = "уголок1"
            Case 18 + i2
                Frame5.Visible = True
                Frame2.Text = "Швеллер ГОСТ 8240-97"
                data2_RecordSource = "швеллер"
            Case 19 + i2
                Frame5.Visible = True
                Frame2.Text = "Двутавр"
                data2_RecordSource = "двутавр"
                ' An extra notice is shown each time this table is picked; it does not change the
                ' source.
                MsgBox("Внимание! ГОСТ 8239-89 не действует! В таблице представлен не весь перечень профилей по ГОСТ Р 57837-2017. Полный перечень сморите в ГОСТ.", MsgBoxStyle.Information, "Дополнительная информация")
            Case 20 + i2
                Frame5.Visible = True
                Frame2.Text = "Сталь листовая горячекатанная"
                ' A source starting with select is passed on verbatim, which is how this table
                ' gets a subset of columns and an explicit ORDER BY index.
                data2_RecordSource = "select [Толщина а, мм], [МАХ ширина листа b, мм], [МАХ длина листа, мм], ГОСТ from [лист гладкий] order by index"
                MsgBox("В таблице представлены не все толщины листа по ГОСТ 19903. После толщины 6мм не включены толщины, имеющие в значении десятые доли миллиметра", MsgBoxStyle.Information, "Листовая сталь")
            Case 21 + i2
                Frame5.Visible = True
                Frame2.Text = "Лист с рифлением ГОСТ 8568-77"
                data2_RecordSource = "[лист рифленный]"
            Case 22 + i2
                ' itbt1 = 1 and the two checkboxes mark rebar mode. The caption wording depends
                ' only on the exact text of tip_arm.
                itbt1 = 1
                Check1.Visible = True
                Check3.Visible = True
                If tip_arm.Text = "Тип арматуры - АIII" Then
                    Frame2.Text = "Арматура А-I ГОСТ 5781-82"
                End If
                If tip_arm.Text <> "Тип арматуры - АIII" Then
                    Frame2.Text = "Арматура А240 ГОСТ 34028-2016"
                End If
                data2_RecordSource = "арматура"
            Case 23 + i2
                itbt1 = 1
                Check1.Visible = True
                Check3.Visible = True
                ' Only the four exact tip_arm texts set a source. Any other text leaves
                ' data2_RecordSource at the previous table's source, which the tail then loads
                ' again.
                If tip_arm.Text = "Тип арматуры - АIII" Then
                    Frame2.Text = "Арматура А-III ГОСТ 5781-82"
                    data2_RecordSource = "арматура"
                End If
                If tip_arm.Text = "Тип арматуры - А400" Then
                    Frame2.Text = "Арматура А400 ГОСТ 34028-2016"
                    data2_RecordSource = "арматура1"
                End If
                If tip_arm.Text = "Тип арматуры - А500" Then
                    Frame2.Text = "Арматура А500 ГОСТ 34028-2016"
                    data2_RecordSource = "арматура1"
                End If
                If tip_arm.Text = "Тип арматуры - А500С" Then
                    Frame2.Text = "Арматура А500С ГОСТ 34028-2016"
                    data2_RecordSource = "арматура1"
                End If
            Case 24 + i2
                Frame5.Visible = True
                Combo2.Text = "ВСт3пс2"
                ' The hand cursor and popFormat_Enabled show that DBGrid2 rows can be ordered from
                ' here, and Combo2 gets a default grade.
                DBGrid2.Cursor = Cursors.Hand
                popFormat_Enabled = True
                ' The four order-kind checks are tested in turn, so if more than one is checked,
                ' the last true test sets the caption.
                If bolt.Checked Then
                    Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ болтов ) - правая кнопка мышки менять заказ"
                End If
                If shp.Checked Then
                    Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ шпилек ) - правая кнопка мышки менять заказ"
                End If
                If ga.Checked Then
                    Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ гаек ) - правая кнопка мышки менять заказ"
                End If
                If sha.Checked Then
                    Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ шайб ) - правая кнопка мышки менять заказ"
                End If
                data2_RecordSource = "[Болты фундаментные]"
            Case 25 + i2
                Frame5.Visible = True
                Frame2.Text = "Уголки стальные гнутые равнополочные ГОСТ 19771-93"
                data2_RecordSource = "[уголок гнутый]"
            Case 26 + i2
                Frame5.Visible = True
                Frame2.Text = "Уголки стальные гнутые неравнополочные ГОСТ 19772-93 таблица 1"
                data2_RecordSource = "[уголок гнутый1]"
            Case 27 + i2
                Frame5.Visible = True
                Frame2.Text = "Швеллеры стальные гнутые равнополочные ГОСТ 8278-83 таблица 1 и 2"
                data2_RecordSource = "select [h, мм], [b, мм], [s, мм], [Масса 1м, кг], [ОАО ""ММК""] from [швеллер гнутый] order by index"
            Case 28 + i2
                Frame2.Text = "Профили стальные гнутые гофрированные"
                data2_RecordSource = "профлист"
            Case 29 + i2
                Frame5.Visible = True
                Frame2.Text = "Прокат стальной горячекатаный квадратный ГОСТ 2591-2006"
                data2_RecordSource = "[прокат квадратный]"
            Case 30 + i2
                ' sifr holds the option captions for the picker Form10, with empty entries at
                ' index 0 and after the last option.
                sifr(0) = ""
                sifr(1) = "Трубы стальные электросварные прямошовные ГОСТ 10704-91"
                sifr(2) = "Трубы стальные электросварные со спиральным швом ГОСТ 8696-74"
                sifr(3) = "Трубы электросварные из коррозийно-стойкой стали ГОСТ 11068-81"
                sifr(4) = "Трубы стальные бесшовные горячедеформированные  ГОСТ 8732-78"
                sifr(5) = "Трубы стальные водогазопроводные ГОСТ 3262-75"
                sifr(6) = ""
                ' Form10 is run as a pseudo-modal dialog. This form is disabled, and the loop
                ' pumps messages with DoEvents until Me.Enabled becomes True again; ifr is then
                ' read as the chosen option.
                Me.Enabled = False
                Form10.Show()
                Do While Not Me.Enabled
                    Application.DoEvents()
                Loop
                ' Options 1, 2, 3 and 5 set a source here; any other ifr leaves the source
                ' unchanged.
                If ifr = 1 Then
                    Frame5.Visible = True
                    Frame2.Text = "Трубы стальные электросварные прямошовные ГОСТ 10704-91"
                    data2_RecordSource = "select [Наружный диаметр, мм], [Cтенка, мм], [Масса 1м, кг] from трубы order by index"
                End If
                If ifr = 2 Then
                    Frame5.Visible = True
                    Frame2.Text = "Трубы стальные электросварные со спиральным швом ГОСТ 8696-74"
                    data2_RecordSource = "[трубы спираль]"
                End If
                If ifr = 3 Then
                    Frame5.Visible = True
                    Line54.Visible = True
                    Label5.Visible = True
                    Frame2.Text = "Трубы электросварные из коррозийно-стойкой стали ГОСТ 11068-81"
                    data2_RecordSource = "[трубы из нерж]"
                End If
                If ifr = 4 Then
                    ' Option 4 is the same table as button 47. So ibut becomes 47, the button for
                    ' label 45 + i2, nbut becomes 45, and control jumps to label 466 inside that
                    ' case's body. fl is already True, so the tail loads that table.
                    nbut = 45
                    ibut = 47
                    GoTo 466
                End If
                If ifr = 5 Then
                    Frame2.Text = "Трубы стальные водогазопроводные ГОСТ 3262-75"
                    data2_RecordSource = "3262_75"
                End If
            Case 31 + i2, 32 + i2
                ' Buttons 33 and 34 share one table; ibut, equal to nbut here, picks the caption.
                If ibut = 31 + i2 Then
                    Frame2.Text = "Винты самонарезающие для металла и пластмассы ГОСТ 10618-80*"
                Else
                    Frame2.Text = "Винты самонарезающие с потайной головкой ГОСТ 10619-80*"
                End If
                data2_RecordSource = "[винты самонарезающие]"
            Case 33 + i2
                Frame2.Text = "Заклепки комбинированные ТУ 36-2088-85"
                data2_RecordSource = "[заклепки комбинированные]"
            Case 34 + i2
                Frame2.Text = "Дюбели-гвозди с насаженными шайбами ТУ 14-4-1231-83"
                data2_RecordSource = "[дюбели-гвозди]"
            Case 35 + i2
                Frame2.Text = "Шайба уплотнительная ШУ-6К ТУ 36-2624-84"
                data2_RecordSource = "[шайба уплотнительная ШУ-6К]"
            Case 36 + i2
                Frame2.Text = "ПРОКАТ ЛИСТОВОЙ ГОРЯЧЕОЦИНКОВАННЫЙ ГОСТ 14918-2020"
                data2_RecordSource = "[оцинкованная сталь]"
            Case 37 + i2
                Frame5.Visible = True
                Line54.Visible = True
                Label5.Visible = True
                Frame2.Text = "Рельсы железнодорожные"
                data2_RecordSource = "[рельс железнодорожный]"
            Case 38 + i2
                ' Button 40 opens Form3 with its slider at 0. No DBGrid2 query follows, because
                ' the tail skips loading for 38 + i2.
                Me.Enabled = False
                Form3.Text = "Закладные по 1.400-15"
                If Form3.WindowState = FormWindowState.Minimized Then Form3.WindowState = FormWindowState.Normal
                Form3.VS1.Value = 0
                Form3.VS1.Visible = True
                ' The image path is sdir_ plus the Combo1 item at VS1's value, which is 0 here, so
                ' Form3's first list entry must name a file present in sdir_.
                Form3.Image1.Image = Image.FromFile(sdir_ + "" + VB6.GetItemString(Form3.Combo1, Form3.VS1.Value))
                Form3.Show()
            Case 39 + i2
                Frame2.Text = "Перегородки консольные сетчатые стальные Серия 1.431-10"
                data2_RecordSource = "[сетчатое ограждение]"
            Case 40 + i2
                ' Yes (6) picks the first series and anything else the second. The series value is
                ' embedded in the WHERE clause with doubled quotes.
                i3 = MsgBox("Открыть сальники набивные(Да) или нажимные(Нет) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Сальники")
                If i3 = 6 Then
                    Frame2.Text = "Сальники набивные Ду50...1400 для пропуска труб через стены Серия 5.900-2"
                    data2_RecordSource = "select * from сальники where серия = ""5.900-2"""
                Else
                    Frame2.Text = "Сальники нажимные Ду50...1400 для пропуска труб через стены Серия 5.900-3"
                    data2_RecordSource = "select * from сальники where серия = ""5.900-3"""
                End If
            Case 41 + i2
                Frame2.Text = "Окна с переплетами из гнутых профилей... Серия 1.436.3-16"
                data2_RecordSource = "[окна металлические]"
                ' Narrows Frame1 and DBGrid1 to make room for Frame3 and its picture. The block at
                ' the top of the method undoes this on the next table button.
                Frame1.Width = VB6.TwipsToPixelsX(8370)
                DBGrid1.Width = VB6.TwipsToPixelsX(8055)
                Frame3.Visible = True
                DBGrid2.Focus()
                Image1.Image = Image.FromFile(sdir_ + "o1.wmf")
                ' szac keeps the name of the picture now shown in Image1.
                szac = "o1.wmf"
            Case 42 + i2
                Frame2.Text = "Двери с применением гнутых профилей   Серия 1.436.3-19"
                data2_RecordSource = "[двери металлические]"
            Case 43 + i2
                ' Button 45 opens a document through zap() instead of a table. fl is still True,
                ' so the tail runs again with the previous data2_RecordSource.
                szap = sbase + "14098-2014.pdf"
                zap()
            Case 44 + i2
                Frame2.Text = "Сетки сварные"
                data2_RecordSource = "[Сетка сварная]"
            Case 45 + i2
466:
                Frame5.Visible = True
                Frame2.Text = "Трубы стальные бесшовные горячедеформированные  ГОСТ 8732-78"
                data2_RecordSource = "[трубы бесшовные]"
                Label5.Visible = True
            Case 46 + i2
                Frame2.Text = "Фольгоизол  ГОСТ 20429-84"
                data2_RecordSource = "Фольгоизол"
            Case 47 + i2
                Frame2.Text = "Плиты мине-ватные на синт-ческом связуещем теплои-нные ГОСТ 9573-2012"
                data2_RecordSource = "[плиты минераловатные]"
            Case 48 + i2
                Frame2.Text = "Форматы листов"
                data2_RecordSource = "форматы"
            Case 49 + i2
                Frame2.Text = "Плиты железобетонные ленточных фундаментов ГОСТ 13580-85"
                data2_RecordSource = "select марка, [Ширина b, мм], [Длина l, мм], [Высота h, мм], [a, мм], [Масса, т] from [Плиты ленточных фундаментов] order by index"
            Case 50 + i2
                Frame2.Text = "Блоки бетонные для стен подвалов ГОСТ 13579-2018"
                data2_RecordSource = "select * from [блоки фундаментные] order by [Высота h, мм], [Ширина b, мм]"
            Case 51 + i2
                ' Here No (7) selects the old series and Yes the new one, the reverse of the
                ' neighbouring dialogs.
                i3 = MsgBox("Открыть балки по новой серии 1.015.1-1.95 ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Балки фундаментные")
                If i3 = 7 Then
                    Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1"
                    data2_RecordSource = "select * from [балки фундаментные] order by [Ширина b, мм], [Длина l, мм]"
                Else
                    Frame2.Text = "Балки фундаментные Серия 1.015.1-1.95 вып.2"
                    data2_RecordSource = "select * from [балки фундаментные 015] order by [Длина, мм], [Марка]"
                End If
            Case 52 + i2
                Frame2.Text = "Сборные ж/б дырчатые блоки для фундаментов под машины Серия 3.004.1-9 (Аннулирована)"
                data2_RecordSource = "[блоки дырчатые]"
            Case 53 + i2
                Frame2.Text = "Плоские плиты перекрытия по каталогу Стройкомплекса "
                data2_RecordSource = "[Плоские плиты ПТП]"
            Case 54 + i2
                Frame2.Text = "Панели ж/б многопустотные для перекрытия зданий и сооружений ГОСТ 9561-2016"
                data2_RecordSource = "[Панели железобетонные ПК]"
            Case 55 + i2
                Frame2.Text = "Плиты тротуарные ГОСТ 17608-2017"
                data2_RecordSource = "[Плиты тротуарные]"
            Case 56 + i2
                sifr(0) = ""
                sifr(1) = "Плиты перекрытия каналов/Плиты доборные. Серия 3.006.1-2/82 вып. 1-2 (не действует)"
                sifr(2) = "Плиты перекрытия каналов. Серия 3.006.1-8 (действует)"
                sifr(3) = ""
                ' Same Form10 wait as the pipe button, with two options in sifr.
                Me.Enabled = False
                Form10.Show()
                Do While Not Me.Enabled
                    Application.DoEvents()
                Loop
                ' Any result other than 1, including a picker closed without a choice, falls to
                ' the second series.
                If ifr = 1 Then
                    Frame2.Text = "Плиты перекрытия каналов/Плиты доборные  Серия 3.006.1-2/82 вып. 1-2"
                    data2_RecordSource = "select * from [Плиты канальные] order by [l,мм], [b,мм], марка"
                Else
                    Frame2.Text = "Плиты перекрытия каналов. Серия 3.006.1-8"
                    data2_RecordSource = "select * from [Плиты канальные1] order by [l,мм], [b,мм], марка"
                End If
            Case 57 + i2
                Frame2.Text = "Сваи квадратного сечения с ненапрягаемой арматурой  ГОСТ 19804-2012"
                data2_RecordSource = "[Сваи квадратные]"
            Case 58 + i2
                i3 = MsgBox("Перемычки по каталогу (ДА) или все типа ПБ по ГОСТ (НЕТ)?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Перемычки")
                Frame2.Text = "Перемычки железобетонные для зданий с кирпичными стенами  ГОСТ 948-2016"
                ' YesNo returns only 6 or 7, so one of the two sources is set.
                If i3 = 6 Then
                    data2_RecordSource = "select Марка, [L, мм], [b, мм], [h, мм], [Масса, кг], [Нагрузка, кг/м] from Перемыchki where Каталог = ""1"" order by [L, мм]"
                End If
                If i3 = 7 Then
                    data2_RecordSource = "select Марка, [L, мм], [b, мм], [h, мм], [Масса, кг], [Нагрузка, кг/м] from Перемыchki where Каталог = ""0"" order by [L, мм], [b, мм], [h, мм], [Нагрузка, кг/м]"
                End If
            Case 59 + i2
                Frame2.Text = "Прогоны  Серия 1.225-2 в.12"
                data2_RecordSource = "Прогоны"
            Case 60 + i2
                Frame2.Text = "Шпалы ж/б предварительно напряженные для колеи 1520 мм  ГОСТ Р 54747-2011"
                data2_RecordSource = "[Шпалы 1520]"
            Case 61 + i2
                Frame2.Text = "Элементы колодцев по ГОСТ 8020-2016 и Серии 3.900.1-14 в.1"
                data2_RecordSource = "select Марка, [D, мм], [d , мм], [h, мм], [Масса, т], [lxb или a, мм], [Документ], [Примечание] from Колодец order by sort"
            Case 62 + i2
                Frame2.Text = "Плиты ЛПС по чертежу М 223-08 АСИ ПО ОАО ""МС"""
                data2_RecordSource = "[Плиты ЛПС]"
            Case 63 + i2
                Frame2.Text = "Железобетонные ступени по ГОСТ 8717-2016"
                data2_RecordSource = "Ступени"
            Case 64 + i2
                Frame2.Text = "Цепи стальные из круглых коротких звеньев ГОСТ ЕN 818-3-2011"
                data2_RecordSource = "Цепь"
            Case 65 + i2
                Frame2.Text = "Шпунт корытного типа"
                data2_RecordSource = "шпунт"
            Case 66 + i2
                Frame2.Text = "Двери противопожарные ООО 'DESSA'"
                data2_RecordSource = "Dessa"
            Case 67 + i2
                Frame2.Text = "Двери противопожарные  Серия 2.435-6 (серия аннулирована без замены)"
                data2_RecordSource = "[Двери противопожарные]"
            Case 68 + i2
                Frame2.Text = "Блоки деревянные и комбинированные по ГОСТ 475-2016"
                data2_RecordSource = "475"
            Case 70 + i2
                Frame2.Text = "Окна деревянные по ГОСТ 11214-2003"
                data2_RecordSource = "[окна жил 2ост]"
            Case 72 + i2
                Frame2.Text = "Окна деревянные для производственных зданий по ГОСТ 12506-81"
                data2_RecordSource = "[окна произв]"
            Case 73 + i2
                Frame5.Visible = True
                Frame2.Text = "Прокат стальной горячекатаный круглый по ГОСТ 2590-2006"
                data2_RecordSource = "select [Диаметр, мм], [Масса 1м, кГ] from [Прокат круглый] order by index"
            Case 74 + i2
                Frame2.Text = "Проволока для армирования ж/б конструкций по ГОСТ 6727-80"
                data2_RecordSource = "Проволока"
            Case 75 + i2
                Frame2.Text = "Проволока общего назначения по ГОСТ 3282-74"
                data2_RecordSource = "Провол"
            Case 76 + i2
                Frame2.Text = "Крепеж HILTI"
                data2_RecordSource = "select Наименование, Марка, Примечание, Артикул from Хилти order by index"
            Case 77 + i2
                Frame2.Text = "Сетки стальные плетеные и тканые"
                data2_RecordSource = "[Сетка плетеная]"
            Case 78 + i2
                Frame2.Text = "Люки для кабельных колодцев телефонной канализации  ГОСТ 8591-76"
                data2_RecordSource = "Люки"
            Case 79 + i2
                Frame2.Text = "Люки смотровых колодцев  ГОСТ 3634-99"
                data2_RecordSource = "Люки1"
            Case 80 + i2
                Frame5.Visible = True
                Frame2.Text = "Профили стальные гнутые зетовые"
                data2_RecordSource = "[z профиль]"
            Case 82 + i2
                ' otv holds the answer: Yes picks one bolt table and No the other. Button 84's
                ' standard lookup later tells them apart by data2_RecordSource.
                otv = MsgBox("Доступно два ГОСТа: ГОСТ Р ИСО 4017-2013 и ГОСТ Р ИСО 8765-2013. Открыть ГОСТ Р ИСО 4017-2013 Винты с шестигранной головкой. Классы точности А и В?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Болты и винты")
                If otv = 6 Then
                    Frame2.Text = "ГОСТ Р ИСО 4017-2013 Винты с шестигранной головкой. Классы точности А и В"
                    data2_RecordSource = "4017_2013"
                Else
                    Frame2.Text = "Болты с шестигранной головкой c мелким шагом резьбы ГОСТ Р ИСО 8765-2013"
                    data2_RecordSource = "болт"
                End If
            Case 83 + i2
                Frame2.Text = "Гайки шестигранные класса точности В (нормальной)  ГОСТ ISO 4032-2014"
                data2_RecordSource = "[Гайки В]"
            Case 84 + i2
                Frame2.Text = "Шайбы  ГОСТ 11371-78"
                data2_RecordSource = "Шайбы"
            Case 85 + i2
                Frame5.Visible = True
                Frame2.Text = "Труба квадратная ГОСТ 8639-82"
                data2_RecordSource = "[Труба квадратная]"
            Case 86 + i2
                Frame2.Text = "Окна аллюминиевые системы Татпроф"
                data2_RecordSource = "[Окна Татпроф]"
            Case 87 + i2
                Frame2.Text = "Двери аллюминиевые системы Татпроф"
                data2_RecordSource = "[Двери Татпроф]"
            Case 88 + i2
                Frame2.Text = "Пленка полиэтиленовая по ГОСТ 10354-82"
                data2_RecordSource = "[Пленка полиэтиленовая]"
            Case 89 + i2
                Frame2.Text = "Бумага мешочная по ГОСТ 2228-81"
                data2_RecordSource = "[Бумага мешочная]"
            Case 90 + i2
                Frame2.Text = "Облицовка гипсокартонная по серии 1.273.9-5"
                data2_RecordSource = "[Облицовка кипсокартон]"
            Case 91 + i2
                Frame2.Text = "Гипсокартон  ГОСТ 6266-97"
                data2_RecordSource = "Гипсокартон"
            Case 92 + i2
                Frame2.Text = "Вата минеральная  ГОСТ 4640-2011"
                data2_RecordSource = "[Вата минераловатная]"
            Case 93 + i2
                Frame2.Text = "Фанера бакелезированная ГОСТ 11539-83"
                data2_RecordSource = "[фанера бакел]"
            Case 94 + i2
                Frame2.Text = "Трубы асбестоцементные безнапорные ГОСТ 1839-80"
                data2_RecordSource = "[Труба асбест]"
            Case 95 + i2
                Frame2.Text = "Листы гипсоволокнистые по ГОСТ Р 51829-2001"
                data2_RecordSource = "[Гипсоволокнистые листы]"
            Case 96 + i2
                Frame2.Text = "Плиты пенополистирольные по ГОСТ 15588-86"
                data2_RecordSource = "псб"
            Case 97 + i2
                Frame2.Text = "Плиты полистирольные экструзионные СТО 72746455-3.3.1-2012"
                data2_RecordSource = "экструзив"
            Case 98 + i2
                Frame2.Text = "Шпильки для деталей с гладкими поверхностями ГОСТ 22042-76"
                data2_RecordSource = "Шпильки"
            Case 99 + i2
                Frame2.Text = "Пластины резиновые и резинотканевые ГОСТ 7338-90"
                data2_RecordSource = "Резина"
            Case 100 + i2
                Frame2.Text = "Плиты ж/б для покрытий трамвайных путей ГОСТ 19231-83"
                data2_RecordSource = "[Плиты трамв пут]"
            Case 101 + i2
                Frame2.Text = "Блоки дверные стальные ГОСТ 31173-2016"
                data2_RecordSource = "[Двери металлические по ГОСТ]"
            Case 102 + i2
                Frame2.Text = "Плиты древесно-стружечные ГОСТ 10632-2007"
                data2_RecordSource = "[Плиты ПДС]"
            Case 103 + i2
                Frame2.Text = "Оконные блоки из поливинилхлоридных профилей по ГОСТ 30674-99"
                data2_RecordSource = "[Окна пластиковые]"
            Case 104 + i2
                Frame2.Text = "Дверные блоки из поливинилхлоридных профилей по ГОСТ 30970-2014"
                data2_RecordSource = "[Двери пластиковые]"
            Case 105 + i2
                Frame2.Text = "Прокладки резиновые пористые уплотняющие по ГОСТ 19177-81"
                data2_RecordSource = "Прокладки"
            Case 106 + i2
                Frame2.Text = "Кирпич и камень керамические ГОСТ 530-2012"
                data2_RecordSource = "кирпич"
            Case 107 + i2
                Frame5.Visible = True
                Frame2.Text = "Профили стальные гнутые замкнутые сварные прямоугольные и квадратные ГОСТ 30245-2003"
                data2_RecordSource = "[Труба прямоугольная]"
            Case 108 + i2
                ' OkCancel (1) plus AbortRetryIgnore (2) adds up to 3, the YesNoCancel style, so
                ' the results are 6 for Yes, 7 for No and 2 for Cancel. Cancel at a checked step
                ' leaves without loading a table.
                i3 = MsgBox("Открыть крепеж KNAUF ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "KNAUF")
                If i3 = 2 Then Exit Sub
                If i3 = 6 Then
                    Frame2.Text = "Крепеж системы KNAUF серия 1.073.9-2.08.1"
                    data2_RecordSource = "knauf"
                Else
                    i3 = MsgBox("Открыть облицовку KNAUF ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "KNAUF")
                    If i3 = 2 Then Exit Sub
                    If i3 = 6 Then
                        ' This third dialog has no Cancel check, so Cancel, like No, picks the
                        ' second cladding table.
                        i3 = MsgBox("Открыть облицовку KNAUF из гипсокартонных листов ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "KNAUF")
                        If i3 = 6 Then
                            Frame2.Text = "Облицовка системы KNAUF серия 1.073.9-2.08.1"
                            data2_RecordSource = "knauf1"
                        Else
                            Frame2.Text = "Облицовка системы KNAUF серия М8.3/2008"
                            data2_RecordSource = "knauf3"
                        End If
                    Else
                        i3 = MsgBox("Открыть перегородки KNAUF ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "KNAUF")
                        If i3 = 2 Then Exit Sub
                        If i3 = 6 Then
                            i3 = MsgBox("Открыть перегородки KNAUF из гипсокартонных листов ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "KNAUF")
                            If i3 = 6 Then
                                Frame2.Text = "Перегородки системы KNAUF серия 1.031.9-2.07"
                                data2_RecordSource = "knauf2"
                            Else
                                Frame2.Text = "Перегородки системы KNAUF серия 1.031.9-3.07"
                                data2_RecordSource = "knauf4"
                            End If
                        Else
                            ' When all three questions are answered No, data2_RecordSource keeps
                            ' its old value and the tail loads that table again.
                            MsgBox("Ничего не выбрано.", MsgBoxStyle.Exclamation, "KNAUF")
                        End If
                    End If
                End If
            Case 109 + i2
                Frame2.Text = "Рулонные материалы от Технониколь"
                data2_RecordSource = "техноэлласт"
            Case 110 + i2
                Frame2.Text = "Гвозди строительные ГОСТ 4028-63"
                data2_RecordSource = "Гвозди"
            Case 111 + i2
                Frame2.Text = "Материалы и изделия огнеупорные ГОСТ 23619-79"
                data2_RecordSource = "Муллит"
            Case 112 + i2
                Frame2.Text = "Гайки-барашки ГОСТ 3032-76"
                data2_RecordSource = "барашки"
            Case 113 + i2
                Frame2.Text = "Проволока колючая одноосная рифленая ГОСТ 285-69"
                data2_RecordSource = "колючка"
            Case 114 + i2
                Frame2.Text = "Сетки с квадратными ячейками из стальной рифленой проволоки ГОСТ 3306-88"
                data2_RecordSource = "сетка_квадрат"
            Case 115 + i2
                Frame2.Text = "Изделия огнеупорные общего назначения ГОСТ 8691-73"
                data2_RecordSource = "огнеупор"
            Case 116 + i2
                Frame2.Text = "Петли для оконных и дверных блоков ГОСТ 5088-2005"
                data2_RecordSource = "петли"
            Case 117 + i2
                Frame2.Text = "Пенька короткая ГОСТ 9993-74*"
                data2_RecordSource = "penyka"
            Case 118 + i2
                Frame2.Text = "Блоки оконные из алюминиевых профилей ГОСТ 21519-2022"
                data2_RecordSource = "okno_al"
            Case 119 + i2
                Frame2.Text = "Блоки дверные из алюминиевых сплавов ГОСТ 23747-2015"
                data2_RecordSource = "dver_al"
            Case 120 + i2
                Frame2.Text = "Изделия огнеупорные общего назначения ГОСТ 8691-73"
                data2_RecordSource = "кирпич_ш"
            Case 121 + i2
                Frame2.Text = "Шпалы деревянные для железных дорог широкой колеи  ГОСТ 78-2004"
                data2_RecordSource = "[Шпалы 1520]"
            Case 122 + i2
                Frame2.Text = "Арматура композитная полимерная ГОСТ 31938-2012"
                Check1.Visible = True
                Check3.Visible = True
                data2_RecordSource = "арматура_akp"
            Case 123 + i2
                Frame2.Text = "Двери противопожарные по ГОСТ Р 57327-2016"
                data2_RecordSource = "[Двери противопожарные по ГОСТ]"
            Case 124 + i2
                Frame2.Text = "Панели трехслойные по ГОСТ 32603-2021"
                data2_RecordSource = "сендвич"
            Case 125 + i2
                Frame2.Text = "ШПУНТ ТРУБЧАТЫЙ СВАРНОЙ по ГОСТ Р 52664-2010"
                data2_RecordSource = "трубошпунт"
            ' Strength check for the table on screen. Because 83 is excluded from the ibut update,
            ' ibut still names that table, and the end of the method enables button 83 only for
            ' ibut 20, 21 and 24.
            Case 83 'проверка и подбор профиля
                ' ibut 24 is the first rebar table. Its check treats the bar in the current
                ' DBGrid2 row, column 0, as a rod under the load named in the dialog title.
                If ibut = 24 Then
                    i3 = MsgBox("Вы хотите проверить текущий стержень ? Проверка проводиться по прогибу для стержня в щите перекрытия канала по формуле Jтреб.""см4""=(M""кгм"" х L""м"")/5.25/3.33333 - для прогиба 1/120 по формуле Примерова", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Проверка стержня щита на человеческую нагрузку (200кг/на 3 стержня)")
                    If i3 = 7 Then GoTo 876
                    ' Cancelling an InputBox returns an empty string, which Val turns into 0, so
                    ' cancelling is caught by the same test as a bad value.
                    sx = InputBox("Задайте расчетный момент для одного стержня, кг*см", "Проверка стержня для щита", "")
                    ' Zero and negative moments are refused, and control goes to label 876, the
                    ' end of this case.
                    If Val(sx) = 0 Or Val(sx) < 0 Then
                        itn = MsgBox("Неправильно задан момент !", MsgBoxStyle.Critical, "Подбор/проверка стержня для щита")
                        GoTo 876
                    End If
                    sy = InputBox("Задайте расчетный пролет, м", "Проверка стержня для щита", "")
                    If Val(sy) = 0 Or Val(sy) < 0 Then
                        itn = MsgBox("Неправильно задан пролет !", MsgBoxStyle.Critical, "Проверка стержня для щита")
                        GoTo 876
                    End If
                    DBGrid2_Col = 0
                    ' The diameter is read at DBGrid2_row, the row position kept for DBGrid2, not
                    ' at CurrentCell.
                    dst = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                    x1 = Val(sx)
                    dlp = Val(sy)
                    ' jtr is the required moment of inertia: the moment in kg*cm divided by 100
                    ' gives kg*m, which is multiplied by the span and divided by the two constants
                    ' from the message text. For example, 500 kg*cm over 1 m gives 5 * 1 / 5.25 /
                    ' 3.3333333 = 0.286. jfk, the actual value, grows with the fourth power of the
                    ' tabulated diameter divided by 10.
                    jtr = x1 / 100 * dlp / 5.25 / 3.3333333
                    jfk = 0.049087 * (dst / 10) ^ 4
                    ' With a diameter of 20, jfk = 0.049087 * 16 = 0.785, so a jtr of 0.286
                    ' passes, and the message reports 100 * 0.286 / 0.785, which CShort rounds to
                    ' 36%. A jfk below jtr reports the excess over jfk instead.
                    If jfk < jtr Then
                        itn = MsgBox("Стержень перегружен на" + Str(CShort(100 * ((jtr - jfk) / jfk))) + "%.", MsgBoxStyle.Information, "Проверка стержня для щита")
                    Else
                        itn = MsgBox("Стержень загружен на" + Str(CShort(100 * (jtr / jfk))) + "%.", MsgBoxStyle.Information, "Проверка стержня для щита")
                    End If
                    GoTo 876
                End If
9706:
                ' In effect a YesNoCancel dialog (1 + 2 = 3): Yes (6) checks the current profile,
                ' No (7) searches for one, and Cancel (2) does nothing. i3 must keep this answer,
                ' because it is tested again below after the moment is read.
                i3 = MsgBox("Вы хотите проверить текущий профиль (ДА) или подобрать (НЕТ) ? Проверка проводиться по формуле M/W<=2000.", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Подбор/проверка металлического профиля")
                If Not i3 = 2 Then
                    sx = InputBox("Задайте расчетный момент, кг*см", "Подбор/проверка металлического профиля", "")
                    If Val(sx) = 0 Or Val(sx) < 0 Then
                        itn = MsgBox("Неправильно задан момент !", MsgBoxStyle.Critical, "Подбор/проверка металлического профиля")
                    Else
                        x1 = Val(sx)
                        ' Only ibut 20 and 21 are handled here; for any other table the moment is
                        ' asked for and nothing follows.
                        Select Case ibut
                            Case 20 'швеллер
                                ' itn picks the section modulus column: Yes uses column 6 and No
                                ' column 7 for this table. Cancel (2) leaves the check.
                                itn = MsgBox("Работает стенка швеллера - расчет по Wx (ДА) или полки - расчет по Wy (НЕТ) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Подбор/проверка металлического профиля")
                                If itn = 2 Then GoTo 876
                                icol = DBGrid2.CurrentCell.RowIndex
                                If i3 = 6 Then
                                    If itn = 6 Then
                                        DBGrid2_Col = 6
                                        wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                    End If
                                    If itn = 7 Then
                                        DBGrid2_Col = 7
                                        wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                    End If
                                    ' The required modulus is M / 2000. For example, 50000 kg*cm
                                    ' needs 25: a tabulated 30 reports loaded 100 * 25 / 30 = 83%,
                                    ' and a tabulated 20 reports overloaded 100 * (25 - 20) / 20 =
                                    ' 25%.
                                    wtr = x1 / 2000
                                    If wf < wtr Then
                                        itn = MsgBox("Швеллер перегружен на" + Str(CShort(100 * ((wtr - wf) / wf))) + "%.", MsgBoxStyle.Information, "Подбор/проверка металлического профиля")
                                    Else
                                        itn = MsgBox("Швеллер загружен на" + Str(CShort(100 * (wtr / wf))) + "%.", MsgBoxStyle.Information, "Подбор/проверка металлического профиля")
                                    End If
                                Else
                                    nmax = MsgBox("Подобрать швеллеры с параллельными гранями полок ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Подбор/проверка металлического профиля")
                                    If nmax = 2 Then GoTo 876
                                    ' The answer picks one of two fixed row blocks, 0..17 for No
                                    ' and 18..35 for Yes, so the channel table must keep its rows
                                    ' in that order and count. The NotSortable setting in the tail
                                    ' keeps the user from reordering them.
                                    If nmax = 7 Then
                                        ibu = 0
                                        kon = 17
                                    Else
                                        ibu = 18
                                        kon = 35
                                    End If
                                    ' Scans downward, moving the current cell to each row but
                                    ' reading at DBGrid2_row, so the read depends on that position
                                    ' following the current cell. The first row with W >= M / 2000
                                    ' is reported, and the loop stops.
                                    For i3 = ibu To kon
                                        DBGrid2.CurrentCell = DBGrid2(DBGrid2_Col, i3)
                                        If itn = 6 Then
                                            DBGrid2_Col = 6
                                            wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                        End If
                                        If itn = 7 Then
                                            DBGrid2_Col = 7
                                            wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                        End If
                                        wtr = x1 / 2000
                                        If wf >= wtr Then
                                            DBGrid2_Col = 0
                                            itn = MsgBox("Подобран профиль " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ". Швеллер загружен на" & Str(CShort(100 * (wtr / wf))) & "%.", MsgBoxStyle.Information, "Подбор/проверка металлического профиля")
                                            Exit For
                                        End If
                                    Next
                                    ' For Next leaves i3 at kon + 1 only when no row passed, and
                                    ' that is how a failed search is detected.
                                    If i3 = kon + 1 Then
                                        itn = MsgBox("Ни один профиль не проходит !", MsgBoxStyle.Exclamation, "Подбор/проверка металлического профиля")
                                    End If
                                End If
                                GoTo 876
                            Case 21 'двутавр
                                itn = MsgBox("Работает стенка двутавра - расчет по Wx (ДА) или полки - расчет по Wy (НЕТ) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Подбор/проверка металлического профиля")
                                If itn = 2 Then GoTo 876
                                icol = DBGrid2.CurrentCell.RowIndex
                                If i3 = 6 Then
                                    If itn = 6 Then
                                        DBGrid2_Col = 7
                                        wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                    End If
                                    If itn = 7 Then
                                        DBGrid2_Col = 8
                                        wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                    End If
                                    wtr = x1 / 2000
                                    If wf < wtr Then
                                        itn = MsgBox("Двутар перегружен на" + Str(CShort(100 * ((wtr - wf) / wf))) + "%.", MsgBoxStyle.Information, "Подбор/проверка металлического профиля")
                                    Else
                                        itn = MsgBox("Двутавр загружен на" + Str(CShort(100 * (wtr / wf))) + "%.", MsgBoxStyle.Information, "Подбор/проверка металлического профиля")
                                    End If
                                Else
                                    nmax = MsgBox("Подбор швеллеров производится, начиная с текущего и ниже по списку до первого, удовлетворящего расчету. Продолжить ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Подбор/проверка металлического профиля")
                                    If nmax = 7 Then GoTo 876
                                    ' For I-beams the search starts at the selected row and runs
                                    ' to RowCount - 2, one short of the last grid row; columns 7
                                    ' and 8 hold the two moduli here.
                                    ibu = DBGrid2.CurrentCell.RowIndex
                                    kon = DBGrid2.RowCount - 2
                                    For i3 = ibu To kon
                                        DBGrid2.CurrentCell = DBGrid2(DBGrid2_Col, i3)
                                        If itn = 6 Then
                                            DBGrid2_Col = 7
                                            wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                        End If
                                        If itn = 7 Then
                                            DBGrid2_Col = 8
                                            wf = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value)
                                        End If
                                        wtr = x1 / 2000
                                        If wf >= wtr Then
                                            DBGrid2_Col = 0
                                            itn = MsgBox("Подобран профиль " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ". Двутавр загружен на" & Str(CShort(100 * (wtr / wf))) & "%.", MsgBoxStyle.Information, "Подбор/проверка металлического профиля")
                                            Exit For
                                        End If
                                    Next
                                    If i3 = kon + 1 Then
                                        itn = MsgBox("Ни один профиль не проходит !", MsgBoxStyle.Exclamation, "Подбор/проверка металлического профиля")
                                    End If
                                End If
                        End Select
                    End If
                End If
876:
            ' Exit shows Form5 again and only hides this form, so the form's state survives.
            Case 11 'Выход
                Form5.Visible = True
                Me.Visible = False
            Case 10 'генерация программы на AutoLISP
                ' Writes spec.lsp, a Lisp script that redraws DBGrid1 rows as text and lines in a
                ' drawing. Empty input means the InputBox was cancelled; 0 means all rows from the
                ' current one down.
                sx = InputBox("Укажите какое количество строк, начиная c текущей вывести (0-все)", "Генерация программы на AutoLISP", "0")
                If sx = "" Then
                    i3 = MsgBox("Отказ от генерации !", MsgBoxStyle.Information, "Генерация программы на AutoLISP")
                    GoTo 1
                End If
                x1 = Val(sx)
                ' Yes (6) gives the specification layout (itvnp 0), No gives the parts list (itvnp
                ' 1), and Cancel (2) aborts through label 1.
                i3 = MsgBox("Генерировать спецификацию (да) или Ведомость деталей (нет) ?", MsgBoxStyle.YesNoCancel, "Генерация программы на AutoLISP")
                If i3 = 2 Then
                    i3 = MsgBox("Отказ от генерации !", MsgBoxStyle.Information, "Генерация программы на AutoLISP")
                    GoTo 1
                End If
                If i3 = 6 Then
                    itvnp = 0
                Else
                    itvnp = 1
                End If
                If itvnp = 0 Then
                    ' y is the row pitch in drawing units. Each generated row moves the Lisp y
                    ' down by this amount, and pitches below 8 are refused.
                    sx = InputBox("Укажите расстояние между строками вашей таблицы (обычно 8...10), мм ?", "Генерация программы на AutoLISP", "8")
                    If sx = "" Then
                        i3 = MsgBox("Значение не задано - команда выполнена не будет !", MsgBoxStyle.Information, "Генерация программы на AutoLISP")
                        GoTo 1
                    End If
                    y = Val(sx)
                    If y < 8 Then
                        i3 = MsgBox("Значение слишком мало - команда выполнена не будет !", MsgBoxStyle.Information, "Генерация программы на AutoLISP")
                        GoTo 1
                    End If
                    z = 0
                End If
                ' Every PrintLine below uses file number 1. On the specification path it is closed
                ' at label 12998 on success or at 2020 on error.
                FileOpen(1, stempdir_ + "spec.lsp", OpenMode.Output)
                ' From here on, any error jumps to 2020, which reports the failure and closes the
                ' file.
                On Error GoTo 2020
                If itvnp = 0 Then
                    ' The script header asks the user to pick the bottom line of the first table
                    ' row. It reads the line's two endpoints (DXF groups 10 and 11), keeps the
                    ' smaller x in both x and x1 as the row's left edge, and takes y from the
                    ' start point.
                    PrintLine(1, "(print)")
                    PrintLine(1, "(command ""_osnap"" ""_non"")")
                    PrintLine(1, "(command ""_osnap"" ""_near"")")
                    PrintLine(1, "(setq xy (getpoint ""Укажите нижнию линию начальной строки :""))")
                    PrintLine(1, "(setq l (ssget xy))")
                    PrintLine(1, "(setq l1 (ssname l 0))")
                    PrintLine(1, "(setq l1 (entget l1))")
                    PrintLine(1, "(setq l2 (assoc 11 l1))")
                    PrintLine(1, "(setq z (cadr l2))")
                    PrintLine(1, "(setq l1 (assoc 10 l1))")
                    PrintLine(1, "(setq x (cadr l1))")
                    PrintLine(1, "(setq x1 x)")
                    PrintLine(1, "(if (< z x1) ( progn (setq x1 z)))")
                    PrintLine(1, "(if (< z x) ( progn (setq x z)))")
                    PrintLine(1, "(setq y (caddr l1))")
                    ' Object snap is switched off again so the generated _text and _line points
                    ' are used exactly as written.
                    PrintLine(1, "(command ""_osnap"" ""_non"")")
                End If
                If itvnp = 1 Then
                    ' The parts-list variant writes only its header here: a title, two column
                    ' captions and the frame outline from the picked top right corner. y1 is then
                    ' moved down 15 for the first row.
                    PrintLine(1, "(command ""_osnap"" ""_non"")")
                    PrintLine(1, "(setq collr (getvar ""cecolor""))") 'запомнить текущий цвет
                    PrintLine(1, "(print)")
                    PrintLine(1, "( setq xy1 ( getpoint ""Укажите правый верхний угол таблицы :"" ))")
                    PrintLine(1, "( setq x1  ( car xy1))")
                    PrintLine(1, "( setq y1  ( cadr xy1))")
                    PrintLine(1, "(print)")

                    PrintLine(1, "(setq tcol (getvar ""cecolor""))")
                    PrintLine(1, "(command ""_color"" ""1"")")
                    PrintLine(1, "(command ""_text"" (list (- x1 90) (+ y1 15)) ""7"" ""0"" ""Ведомость деталей"")")
                    PrintLine(1, "(command ""_color"" ""7"")")
                    PrintLine(1, "(command ""_text"" (list (- x1 85) (- y1 9)) ""3.5"" ""0"" ""Поз."")")
                    PrintLine(1, "(command ""_text"" (list (- x1 43) (- y1 9)) ""3.5"" ""0"" ""Эскиз"")")
                    PrintLine(1, "(command ""_line"" xy1 ""@-90,0"" ""@0,-15"" ""@20,0"" ""@0,15"" ""@0,-15"" ""@70,0"" ""@0,15"" ""@0,-15"" _c)")
                    PrintLine(1, "( setq y1  (- y1 15))")
                    PrintLine(1, "( setq x2  (- x1 0))")
                    PrintLine(1, "( setq y2  (- y1 0))")
                    ' The requested row count is handed over in nkols before risvd is called; this
                    ' branch then copies the script and leaves the method.
                    nkols = x1
                    If itvnp = 1 Then
                        Call risvd()
                    End If
                    ' Under handler 83, a failed copy simply moves on to the next statement.
                    On Error GoTo 83
                    FileCopy(stempdir_ + "spec.lsp", sdir_ + "spec.lsp")
                    FileCopy(stempdir_ + "spec.lsp", stempdir_common + "spec.lsp")
                    On Error GoTo 0
                    Exit Sub
                End If

                ' Generation starts at the current DBGrid1 row. agv saves the current column so
                ' that it can be put back into DBGrid1_Col at the end.
                itn = DBGrid1.CurrentCell.RowIndex

                agv = DBGrid1.CurrentCell.ColumnIndex

                ' For example, current row 4 and a count of 3 give tpz = 3 - 1 + 4 = 6, so rows 4,
                ' 5 and 6 are written; a count past the end is clipped to the last row below.
                If Not x1 = 0 Then
                    tpz = Int(x1) - 1 + itn 'конечная строка таблицы, заданная пользователем
                Else
                    tpz = DBGrid1.RowCount - 1
                End If

                If tpz > DBGrid1.RowCount - 1 Then tpz = DBGrid1.RowCount - 1

                ' Each row is written left to right over columns 0..5. After the row, the Lisp x
                ' is reset to x1 and y is lowered by the pitch, so the cell code only moves x.
                For i3 = itn To tpz 'номер строки в сетке
                    DBGrid1_row = i3
                    icol = 0
                    Do 'номер столбца в сетке
                        ' ibu is reset for each cell and records the kind of row or cell being
                        ' written: 1 and 5 for heading rows marked in column 0, and 4 for a total
                        ' cell in column 5.
                        ibu = 0
                        DBGrid1_Col = icol
                        vl0 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
                        ' A "-----" cell is the sheet-break marker written by button 13. Reaching
                        ' one ends the whole run successfully at label 12998, so rows after a
                        ' break need a separate run.
                        If vl0 = "-----" Then GoTo 12998
                        ' The column 0 markers ">" and "^" make the row a heading: the code jumps
                        ' straight to column 2, prints only that text across the row, and resets
                        ' z, the running column 5 total.
                        If icol = 0 And (vl0 = ">" Or vl0 = "^") Then
                            If vl0 = ">" Then
                                ibu = 1
                            End If
                            If vl0 = "^" Then
                                ibu = 5
                            End If
                            icol = 2
                            DBGrid1_Col = 2
                            vl0 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
                            z = 0
                        End If
                        ' The unit is cleared at column 1, the start of an ordinary row; heading
                        ' rows skip column 1 and go straight to column 2.
                        If icol = 1 Then
                            salt = "" 'перед началом строки обнулить единицу измерения
                        End If
                        If icol = 2 Then
                            ' Longer suffixes are tested before ", м" and ",м", because those
                            ' would also match the start of ", м2" or ", м.п." and leave a stray 2
                            ' or .п. behind. For example, "Лист 10, м2" becomes "Лист 10" with
                            ' salt set to "м2".
                            If InStr(vl0, ",м.п.") > 0 Then vl0 = Replace(vl0, ",м.п.", "") : salt = "м"
                            If InStr(vl0, ", м.п.") > 0 Then vl0 = Replace(vl0, ", м.п.", "") : salt = "м"

                            If InStr(vl0, ", м2") > 0 Then vl0 = Replace(vl0, ", м2", "") : salt = "м2"
                            If InStr(vl0, ",м2") > 0 Then vl0 = Replace(vl0, ",м2", "") : salt = "м2"

                            If InStr(vl0, ", м3") > 0 Then vl0 = Replace(vl0, ", м3", "") : salt = "м3"
                            If InStr(vl0, ",м3") > 0 Then vl0 = Replace(vl0, ",м3", "") : salt = "м3"

                            If InStr(vl0, ", м") > 0 Then vl0 = Replace(vl0, ", м", "") : salt = "м"
                            If InStr(vl0, ",м") > 0 Then vl0 = Replace(vl0, ",м", "") : salt = "м"

                        End If


                        ' A double quote would end the Lisp string literal the text is written
                        ' into, so each one becomes a single quote.
                        If InStr(vl0, """") > 0 Then
                            vl0 = Replace(vl0, """", "'")
                        End If
                        ' For each column, nmax is how many characters fit before the text must be
                        ' squeezed, sx is how far x moves to the next cell, and sy is the right
                        ' end used for fitted text.
                        Select Case icol
                            Case 0
                                nmax = 7
                                sx = "15"
                                sy = "14"
                            Case 1
                                sx = "60"
                                sy = "59"
                                If ibu = 1 Then
                                    nmax = 16
                                Else
                                    nmax = 22
                                End If
                            Case 2
                                sx = "65"
                                sy = "64"

                                If ibu = 1 Then
                                    nmax = 16
                                Else
                                    ' Column 2's fit limit comes from m_vpi, with 22 as the
                                    ' fallback when it is empty or 0; heading rows use 16.
                                    nmax = Val(m_vpi.Text)
                                    If nmax = 0 Then nmax = 22
                                End If

                            Case 3
                                nmax = 4
                                sx = "10"
                                sy = "9"
                                vlz = vl0
                                ' Val reads only a dot as the decimal separator, so the first
                                ' comma becomes a dot before parsing. The original text is then
                                ' restored for printing.
                                ipos = InStr(1, vl0, ",", CompareMethod.Text)
                                If ipos > 0 Then
                                    vl0 = VB.Left(vl0, ipos - 1) + "." + Microsoft.VisualBasic.Right(vl0, Len(vl0) - ipos)
                                End If
                                zz = Val(vl0)
                                vl0 = vlz
                            Case 4
                                nmax = 6
                                sx = "15"
                                sy = "14"
                                vlz = vl0
                                ipos = InStr(1, vl0, ",", CompareMethod.Text)
                                If ipos > 0 Then
                                    vl0 = VB.Left(vl0, ipos - 1) + "." + Microsoft.VisualBasic.Right(vl0, Len(vl0) - ipos)
                                End If
                                ' zz becomes column 3 times column 4, rounded to one decimal. The
                                ' Replace undoes a comma that Format can produce under a
                                ' comma-decimal locale. For example, "2,5" and "1,2" give 3.0.
                                zz = zz * Val(vl0)
                                zz = Val(Replace(VB6.Format(zz, "0.0"), ",", "."))
                                ' z2 keeps column 4's value; a non-zero z2 later selects the
                                ' product zz over the running total z.
                                z2 = Val(vl0)
                                vl0 = vlz
                            Case 5
                                If ibu = 3 Then GoTo 7
                                vlz = vl0
                                ipos = InStr(1, vl0, ",", CompareMethod.Text)
                                If ipos > 0 Then
                                    vl0 = VB.Left(vl0, ipos - 1) + "." + Microsoft.VisualBasic.Right(vl0, Len(vl0) - ipos)
                                End If
                                ' Like "*#*" tests for any digit. Numeric cells add to z; a "?"
                                ' cell, with or without one space, asks for a figure; any other
                                ' text resets z. For example, rows with 2 and 3 followed by "?"
                                ' print 5, while a "?" row that has a column 4 value adds its
                                ' product zz to z and prints zz itself.
                                If vl0 Like "*#*" Then
                                    z = z + Val(vl0)
                                    vl0 = vlz
                                Else
                                    vl0 = vlz
                                    If (vl0 = "?" Or vl0 = " ?" Or vl0 = "? ") And Not z2 = 0 Then z = z + zz
                                    If vl0 = "?" Or vl0 = " ?" Or vl0 = "? " Then
                                        ibu = 4
                                    Else
                                        z = 0
                                    End If
                                End If
7:
                                ' Label 7 sets column 5's layout. When column 2 had a unit, that
                                ' unit replaces the column 5 text.
                                nmax = 7
                                sy = "19"
                                If salt <> "" Then vl0 = salt
                        End Select
                        If ibu = 2 Then
                            ibu = 0
                            Exit Do
                        End If
                        ' For a total cell, x is moved only when ibu is 3. A short rule is drawn
                        ' above the figure when it is a plain sum (z2 = 0), and the figure is
                        ' formatted to the number of decimals in m_kolz1.
                        If ibu = 3 Or ibu = 4 Then
                            If ibu = 3 Then
                                PrintLine(1, "(setq x (+ x 165))")
                            End If
                            ' Str(y - 1) yields a leading space, for example " 7" for pitch 8,
                            ' which keeps "(+ y 7)" valid Lisp.
                            PrintLine(1, "(setq x2 (list (+ x 1)(+ y" + Str(y - 1) + ")))")
                            PrintLine(1, "(setq y2 (list (+ x 19)(+ y" + Str(y - 1) + ")))")
                            If z2 = 0 Then
                                PrintLine(1, "(command ""_line"" x2 y2 c )")
                            End If
                            If z2 = 0 Then
                                dl = z
                            End If
                            If Not z2 = 0 Then
                                dl = zz
                            End If
                            ' For example, m_kolz1 holding 2 gives the format "0.00", so a total
                            ' of 5 prints as 5.00.
                            hz = "0." + New String("0"c, Val(m_kolz1.Text))
                            If Len(vl0) < nmax Then
                                PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" """ + VB6.Format(dl, hz) + """)")
                            Else
                                PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 1)(+ y 2)) (list (+ x " + sy + ")(+ y 2)) ""3.5"" """ + VB6.Format(dl, hz) + """)")
                            End If

                            ibu = 0
                            icol = 5
                            Exit Do
                        End If
                        ' For heading rows, x is moved 75 to the column 2 position. A ">" heading
                        ' gets color 2, a line and text 5 high; a "^" heading gets text 3.5 high.
                        ' The drawing color is saved in o and restored afterwards.
                        If ibu = 1 Or ibu = 5 Then 'единица измерения
                            PrintLine(1, "(setq x (+ x 75))")
                            PrintLine(1, "(setq x2 (list (+ x 1)(+ y 1)))")
                            PrintLine(1, "(setq y2 (list (+ x 59)(+ y 1)))")
                            PrintLine(1, "(setq o (getvar ""cecolor""))")
                            If ibu = 1 Then
                                PrintLine(1, "(command ""_color"" 2 )")
                                PrintLine(1, "(command ""_line"" x2 y2 c )")
                            End If
                            ' Short headings are centred on the 60-unit cell; longer ones are
                            ' fitted between x + 1 and x + sy.
                            If Len(vl0) < nmax Then
                                'если формат ячейки таблицы по ширине больше длины строки, то весь текст вставляется по центру
                                If ibu = 1 Then PrintLine(1, "(command ""_Text"" ""_j"" ""_c"" (list (/(+ x (+ x 60))2) (+ y 2)) ""5"" ""0"" """ + vl0 + """)")
                                If ibu = 5 Then PrintLine(1, "(command ""_Text"" ""_j"" ""_c"" (list (/(+ x (+ x 60))2) (+ y 2)) ""3.5"" ""0"" """ + vl0 + """)")
                            Else
                                'иначе - по ширине ячейке

                                If ibu = 1 Then PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 1)(+ y 2)) (list (+ x " + sy + ")(+ y 2)) ""5"" """ + vl0 + """)")
                                If ibu = 5 Then PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 1)(+ y 2)) (list (+ x " + sy + ")(+ y 2)) ""3.5"" """ + vl0 + """)")
                            End If

                            PrintLine(1, "(command ""_color"" o )")
                            ibu = 0
                            ' Setting icol to 5 makes the increment below end the Do loop, so
                            ' nothing else is written for a heading row.
                            icol = 5
                        Else
                            ' Cells that start with none of the listed prefixes are plain text.
                            ' Prefixed cells are section names drawn as a fraction: a name, then a
                            ' top and a bottom text around a short rule, then the length or unit.
                            If Not VB.Left(vl0, 4) = "5Вр1" And _
                                Not VB.Left(vl0, 20) = "Профлист 1087х45х1.5" And _
                                Not VB.Left(vl0, 2) = "4С" And _
                                Not VB.Left(vl0, 7) = "Труба (" And _
                                Not VB.Left(vl0, 9) = "Профиль (" And _
                                Not VB.Left(vl0, 8) = "Полоса (" And _
                                Not VB.Left(vl0, 6) = "Лист (" And _
                                Not VB.Left(vl0, 6) = "Круг (" And _
                                Not VB.Left(vl0, 9) = "Квадрат (" And _
                                Not VB.Left(vl0, 8) = "Уголок (" And _
                                Not VB.Left(vl0, 9) = "Швеллер (" And _
                                Not VB.Left(vl0, 9) = "Двутавр (" And _
                                Not VB.Left(vl0, 17) = "Зетовый профиль (" And _
                                Not VB.Left(vl0, 4) = "ОЦ (" _
                                Then 'текстовая ячейка без всяки профилей и вставок
                                If Len(vl0) < nmax Then
                                    PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" """ + vl0 + """)")
                                Else
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 1)(+ y 2)) (list (+ x " + sy + ")(+ y 2)) ""3.5"" """ + vl0 + """)")
                                End If
                            Else ' формируем ячейки с профилями
                                ' The prefix layouts expect "Name (top/ bottom) rest". The top
                                ' text runs from after "(" to "/", the bottom text starts two
                                ' characters after "/" and ends before ")", and the rest starts
                                ' two characters after ")". A cell lacking "/" or ")" gives Mid a
                                ' negative length, and the resulting error ends the run at 2020.
                                If VB.Left(vl0, 17) = "Зетовый профиль (" Then
                                    sname = VB.Left(vl0, 15)
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 1)(+ y 2)) (list (+ x 20)(+ y 2)) ""3.5"" """ + sname + """)")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 22)(+ y 4)) ""@31,0"" c )")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 22)(+ y 5)) (list (+ x 53)(+ y 5)) ""2.5"" """ + Mid(vl0, 18, InStr(1, vl0, "/", CompareMethod.Binary) - 18) + """)")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 22)(+ y 1)) (list (+ x 53)(+ y 1)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "/", CompareMethod.Binary) + 2, InStr(1, vl0, ")", CompareMethod.Binary) - InStr(1, vl0, "/", CompareMethod.Binary) - 2) + """)")
                                    ' A trailing dot marks a length, printed as plain text at x +
                                    ' 52; anything else is fitted into x + 54 .. x + 64.
                                    If Microsoft.VisualBasic.Right(vl0, 1) = "." Then 'длина
                                        PrintLine(1, "(command ""_Text"" (list (+ x 52)(+ y 2)) ""3.5"" ""0"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    Else
                                        PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 54)(+ y 2)) (list (+ x 64)(+ y 2)) ""3.5"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    End If
                                End If
                                ' These three names all have seven letters, so the top text starts
                                ' at character 10, just after "Name (".
                                If VB.Left(vl0, 9) = "Квадрат (" Or VB.Left(vl0, 9) = "Швеллер (" Or VB.Left(vl0, 9) = "Двутавр (" Then
                                    sname = VB.Left(vl0, 7)
                                    PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" """ + sname + """)")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 22)(+ y 4)) ""@31,0"" c )")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 22)(+ y 5)) (list (+ x 53)(+ y 5)) ""2.5"" """ + Mid(vl0, 10, InStr(1, vl0, "/", CompareMethod.Binary) - 10) + """)")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 22)(+ y 1)) (list (+ x 53)(+ y 1)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "/", CompareMethod.Binary) + 2, InStr(1, vl0, ")", CompareMethod.Binary) - InStr(1, vl0, "/", CompareMethod.Binary) - 2) + """)")
                                    If Microsoft.VisualBasic.Right(vl0, 1) = "." Then 'длина
                                        PrintLine(1, "(command ""_Text"" (list (+ x 52)(+ y 2)) ""3.5"" ""0"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    Else
                                        PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 54)(+ y 2)) (list (+ x 64)(+ y 2)) ""3.5"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    End If
                                End If
                                If VB.Left(vl0, 8) = "Полоса (" Or VB.Left(vl0, 8) = "Уголок (" Then
                                    sname = VB.Left(vl0, 6)
                                    PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" """ + sname + """)")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 19)(+ y 4)) ""@34,0"" c )")
                                    ' For example, "Уголок (A/ B) 12." gives the top "A" from
                                    ' Mid(vl0, 9, 10 - 9), the bottom "B" from Mid(vl0, 12, 13 -
                                    ' 10 - 2), and "12." from position 15. The trailing dot
                                    ' selects the plain text form at x + 52.
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 19)(+ y 5)) (list (+ x 53)(+ y 5)) ""2.5"" """ + Mid(vl0, 9, InStr(1, vl0, "/", CompareMethod.Binary) - 9) + """)")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 19)(+ y 1)) (list (+ x 53)(+ y 1)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "/", CompareMethod.Binary) + 2, InStr(1, vl0, ")", CompareMethod.Binary) - InStr(1, vl0, "/", CompareMethod.Binary) - 2) + """)")
                                    If Microsoft.VisualBasic.Right(vl0, 1) = "." Then 'длина
                                        PrintLine(1, "(command ""_Text"" (list (+ x 52)(+ y 2)) ""3.5"" ""0"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    Else
                                        PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 54)(+ y 2)) (list (+ x 64)(+ y 2)) ""3.5"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    End If
                                End If
                                If VB.Left(vl0, 6) = "Лист (" Or VB.Left(vl0, 6) = "Круг (" Then
                                    sname = VB.Left(vl0, 4)
                                    PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" """ + sname + """)")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 16)(+ y 4)) ""@36,0"" c )")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 16)(+ y 5)) (list (+ x 50)(+ y 5)) ""2.5"" """ + Mid(vl0, 7, InStr(1, vl0, "/", CompareMethod.Binary) - 7) + """)")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 16)(+ y 1)) (list (+ x 50)(+ y 1)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "/", CompareMethod.Binary) + 2, InStr(1, vl0, ")", CompareMethod.Binary) - InStr(1, vl0, "/", CompareMethod.Binary) - 2) + """)")

                                    ' Sheets and round bars also treat a trailing "м2" like a
                                    ' trailing dot.
                                    If Microsoft.VisualBasic.Right(vl0, 1) = "." Or _
                                        Microsoft.VisualBasic.Right(vl0, 2) = "м2" Then 'длина
                                        PrintLine(1, "(command ""_Text"" (list (+ x 52)(+ y 2)) ""3.5"" ""0"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    Else
                                        PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 54)(+ y 2)) (list (+ x 64)(+ y 2)) ""3.5"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                    End If
                                End If
                                ' Pipes and the profile prefix print their tail at a fixed spot
                                ' without the trailing-dot test.
                                If VB.Left(vl0, 7) = "Труба (" Then
                                    PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" ""Труба"")")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 16)(+ y 4)) ""@36,0"" c )")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 16)(+ y 5)) (list (+ x 50)(+ y 5)) ""2.5"" """ + Mid(vl0, 8, InStr(1, vl0, "/", CompareMethod.Binary) - 8) + """)")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 16)(+ y 1)) (list (+ x 50)(+ y 1)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "/", CompareMethod.Binary) + 2, InStr(1, vl0, ")", CompareMethod.Binary) - InStr(1, vl0, "/", CompareMethod.Binary) - 2) + """)")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 52)(+ y 2)) ""3.5"" ""0"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                End If
                                If VB.Left(vl0, 9) = "Профиль (" Then
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 1)(+ y 2)) (list (+ x 14)(+ y 2)) ""3.5"" ""Профиль"")")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 15)(+ y 4)) ""@40,0"" c )")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 15)(+ y 5)) (list (+ x 55)(+ y 5)) ""2.5"" """ + Mid(vl0, 10, InStr(1, vl0, "/", CompareMethod.Binary) - 10) + """)")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 15)(+ y 1)) (list (+ x 55)(+ y 1)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "/", CompareMethod.Binary) + 2, InStr(1, vl0, ")", CompareMethod.Binary) - InStr(1, vl0, "/", CompareMethod.Binary) - 2) + """)")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 55)(+ y 2)) ""3.5"" ""0"" """ + Mid(vl0, InStr(1, vl0, ")", CompareMethod.Binary) + 2, Len(vl0) - InStr(1, vl0, ")", CompareMethod.Binary)) + """)")
                                End If
                                ' This prefix is cut by fixed positions, not delimiters:
                                ' characters 6-8 go above, 10-12 below, and the last four form the
                                ' tail, so such cells must keep that exact layout.
                                If VB.Left(vl0, 4) = "5Вр1" Then
                                    PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" ""5Вр1"")")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 12)(+ y 4)) ""@7,0"" c )")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 14)(+ y 5)) ""2.5"" ""0"" """ + Mid(vl0, 6, 3) + """)")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 14)(+ y 1)) ""2.5"" ""0"" """ + Mid(vl0, 10, 3) + """)")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 20)(+ y 2)) ""3.5"" ""0"" """ + Microsoft.VisualBasic.Right(vl0, 4) + """)")

                                End If
                                ' Here the top text is cut between "(" and "/", and the bottom
                                ' text starts right after "/", one character on rather than two. A
                                ' ", м2" ending is printed as the unit.
                                If VB.Left(vl0, 2) = "ОЦ" Then
                                    PrintLine(1, "(command ""_Text"" (list (+ x 1)(+ y 2)) ""3.5"" ""0"" ""ОЦ"")")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 8)(+ y 4)) ""@45,0"" c )")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 8)(+ y 5)) (list (+ x 53)(+ y 5)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "(", CompareMethod.Binary) + 1, InStr(1, vl0, "/", CompareMethod.Binary) - InStr(1, vl0, "(", CompareMethod.Binary) - 1) + """)")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 8)(+ y 1)) (list (+ x 53)(+ y 1)) ""2.5"" """ + Mid(vl0, InStr(1, vl0, "/", CompareMethod.Binary) + 1, InStr(1, vl0, ")", CompareMethod.Binary) - InStr(1, vl0, "/", CompareMethod.Binary) - 1) + """)")
                                    If Microsoft.VisualBasic.Right(vl0, 4) = ", м2" Then 'ед.изм.
                                        PrintLine(1, "(command ""_Text"" (list (+ x 54)(+ y 2)) ""3.5"" ""0"" """ + Microsoft.VisualBasic.Right(vl0, 4) + """)")
                                    End If

                                End If
                                ' Also cut by fixed positions: characters 4-11 go above, 13-20
                                ' below, and the last four form the tail.
                                If VB.Left(vl0, 2) = "4С" Then
                                    PrintLine(1, "(command ""_Text"" (list (+ x 5)(+ y 2)) ""3.5"" ""0"" ""4С"")")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 12)(+ y 4)) ""@16,0"" c )")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 14)(+ y 5)) ""2.5"" ""0"" """ + Mid(vl0, 4, 8) + """)")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 14)(+ y 1)) ""2.5"" ""0"" """ + Mid(vl0, 13, 8) + """)")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 27)(+ y 2)) ""3.5"" ""0"" """ + Microsoft.VisualBasic.Right(vl0, 4) + """)")
                                End If
                                'маркировка дополнительно представленных листов
                                If VB.Left(vl0, 20) = "Профлист 1087х45х1.5" Then
                                    ' For this one sheet type, the fraction text is fixed in the
                                    ' code and the cell text is not parsed.
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 1)(+ y 3)) (list (+ x 15)(+ y 3)) ""3.5"" ""Профлист"")")
                                    PrintLine(1, "(command ""_Line"" (list (+ x 17)(+ y 4)) ""@37,0"" c )")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 17)(+ y 5)) (list (+ x 54)(+ y 5)) ""2.5"" ""1087х45х1.5  ТУ 14-101-873-2000"")")
                                    PrintLine(1, "(command ""_Text"" (list (+ x 20)(+ y 1)) ""2"" ""0"" ""Ст3пс  ГОСТ 16523-97"")")
                                    PrintLine(1, "(command ""_Text"" ""_j"" ""_f"" (list (+ x 55)(+ y 3)) (list (+ x 59)(+ y 3)) ""3.5"" "",м2"")")
                                End If
                            End If
                            ' Column 5 does not move x, because the row ends there and x is reset
                            ' to x1.
                            If Not icol = 5 Then
                                'координата по оси X и Y переставляется не в каждой ячейке
                                PrintLine(1, "(setq x (+ x " + sx + " ))")
                            End If
                        End If
                        icol = icol + 1
                    Loop Until icol > 5
4:
                    ' Str(y) carries a leading space for a positive pitch, giving "(- y 8)" for
                    ' pitch 8.
                    PrintLine(1, "(setq y (- y" + Str(y) + "))")
                    PrintLine(1, "(setq x x1)") ' - координаты левого верхнего угла строки в n+1
                Next


12998:
                ' On the success path the handler is cleared and the file closed; the script is
                ' then copied to sdir_ and stempdir_common, with copy errors passed over through
                ' label 83.
                On Error GoTo 0
                FileClose(1)
                i3 = MsgBox("Генерация закончена успешно !", MsgBoxStyle.Information, "Генерация программы на AutoLISP")
                On Error GoTo 83
                FileCopy(stempdir_ + "spec.lsp", sdir_ + "spec.lsp")
                FileCopy(stempdir_ + "spec.lsp", stempdir_common + "spec.lsp")
                On Error GoTo 0
                ' Puts back the column saved in agv before the loop.
                DBGrid1_Col = agv
1:
                ' Cancelled inputs arrive at label 1 and, like a successful run, skip the error
                ' report at 2020.
                GoTo 2030
2020:
                ' Reached only through On Error GoTo 2020 while the script is being written.
                MsgBox("Ошибка генерации!", MsgBoxStyle.Critical, "Ошибка")
                FileClose(1)
                On Error GoTo 0
2030:
            ' Shows the scheme picture for the current table. Frm2 is reset to its default picture
            ' size first; each ibut branch then either fills Form3 and jumps to 456, or fills Frm2
            ' and falls through to label 6.
            Case 12 'отобразить схему
                Frm2.vs1.Visible = False
                Me.Enabled = False
                Frm2.Image1.Left = VB6.TwipsToPixelsX(60)
                Frm2.Image1.Top = VB6.TwipsToPixelsY(60)
                Frm2.Image1.Width = VB6.TwipsToPixelsX(9384)
                Frm2.Image1.Height = VB6.TwipsToPixelsY(6360)
                Form3.VS1.Visible = False

                ' A missing picture file raises an error handled at 780, which reports it and
                ' re-enables this form.
                On Error GoTo 780

                Select Case ibut
                    'FORMA 2 --- СО СХЕМОЙ --------------------------------------------------------
                    Case 30
                        'случай , если нужно отобразить опалубки - то сначала выбрать сопалубку !
                        If DBGrid2.CurrentCell.RowIndex <= 16 Then
                            ' Only rows 0..16 of table 30 have pictures: one default, a separate
                            ' picture for row 13, and overrides for rows 3 and 4. Later rows skip
                            ' the display.
                            Form3.Text = "Профлист"
                            If Not DBGrid2.CurrentCell.RowIndex = 13 Then
                                Form3.Image1.Image = Image.FromFile(sdir_ + "gl4-54.gif")
                                Form3.Text = "Профлист ГЛ4-54"
                            End If
                            If DBGrid2.CurrentCell.RowIndex = 13 Then
                                Form3.Image1.Image = Image.FromFile(sdir_ + "1038.jpg")
                            End If
                            If DBGrid2.CurrentCell.RowIndex = 3 Then
                                Form3.Image1.Image = Image.FromFile(sdir_ + "ris42.jpg")
                            End If
                            If DBGrid2.CurrentCell.RowIndex = 4 Then
                                Form3.Image1.Image = Image.FromFile(sdir_ + "ris56.jpg")
                            End If

                            'если были картинки - то изменение не отобразит т.к. уже следующая картинка уже создана - нужно закрывать и все по новой
                            GoTo 456
                        Else
                            GoTo 735
                        End If
                    Case 53 'балки
                        Form3.Text = "Балки фундаментные"
                        DBGrid2_Col = 1
                        ' The last three characters of column 1 are read as a number and made
                        ' positive, so a trailing "-12" gives 12. Values up to 10 or from 40 up
                        ' pick the first picture; 11 to 39 pick the second.
                        sx = Microsoft.VisualBasic.Right(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value, 3)
                        sbw = Math.Abs(Val(sx))
                        If sbw <= 10 Or sbw >= 40 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "fb1_10.wmf")
                        Else
                            Form3.Image1.Image = Image.FromFile(sdir_ + "fb11.wmf")
                        End If
                        GoTo 456

                    Case 55 'плиты перекрытия
                        Form3.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Form3.Text = "Плиты перекрытия плоские"
                        Form3.Image1.Image = Image.FromFile(sdir_ + "plita1.jpg")
                        GoTo 456
                    Case 57 'плиты тротуарные
                        Form3.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Form3.Text = "Плиты тротуарные"
                        Form3.Image1.Image = Image.FromFile(sdir_ + "plita3.jpg")
                        GoTo 456
                    Case 63 'колодцы
                        Form3.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Form3.Text = "Элементы колодцев"
                        ' Well elements are split by row position: rows below 15, rows 15 to 31,
                        ' and rows from 32 up each have their own picture.
                        If DBGrid2.CurrentCell.RowIndex < 15 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "колодец1.wmf")
                            GoTo 456
                        End If
                        If DBGrid2.CurrentCell.RowIndex >= 15 And DBGrid2.CurrentCell.RowIndex < 32 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "колодец2.wmf")
                            GoTo 456
                        End If
                        If DBGrid2.CurrentCell.RowIndex >= 32 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "колодец3.wmf")
                            GoTo 456
                        End If
                        GoTo 456
                    Case 64 'ЛПС
                        ' The Frm2 cases enlarge the picture box and end the Select without a
                        ' jump. They reach label 6, which maximizes a minimized Frm2 and shows it.
                        Frm2.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Frm2.Text = "Плиты ЛПС"
                        Frm2.Image1.Width = VB6.TwipsToPixelsX(15000)
                        Frm2.Image1.Height = VB6.TwipsToPixelsY(10000)
                        Frm2.Image1.Image = Image.FromFile(sdir_ + "ЛПС.jpg")
                    Case 65 'ступени
                        Frm2.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Frm2.Text = "Ступени сборные железобетонные"
                        Frm2.Image1.Width = VB6.TwipsToPixelsX(15000)
                        Frm2.Image1.Height = VB6.TwipsToPixelsY(10000)
                        Frm2.Image1.Image = Image.FromFile(sdir_ + "ступени.jpg")
                    Case 67 'шпунт
                        Form3.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Form3.Text = "Шпунт Ларсена"
                        Form3.Image1.Image = Image.FromFile(sdir_ + "shpunt.jpg")
                        GoTo 456
                    Case 69 'двери противопожарные
                        Frm2.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Frm2.Text = "Двери противопожарные"
                        Frm2.Image1.Width = VB6.TwipsToPixelsX(15000)
                        Frm2.Image1.Height = VB6.TwipsToPixelsY(10000)
                        Frm2.Image1.Image = Image.FromFile(sdir_ + "dvprot.jpg")
                    Case 88 'окна Татпроф
                        Form3.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Form3.Text = "Окна Татпроф"
                        Form3.Image1.Image = Image.FromFile(sdir_ + "tp1.jpg")
                        GoTo 456
                    Case 99 'техноплекс - пенопласт
                        Form3.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Form3.Text = "Техноплекс"
                        Form3.Image1.Image = Image.FromFile(sdir_ + "tn-ekstru.jpg")
                        GoTo 456
                    Case 111 'рулонка технониколь
                        Form3.Image1.SizeMode = PictureBoxSizeMode.StretchImage
                        Form3.Text = "Рулонка от Технониколь"
                        ' Rows 0-3, 4-5, 6, 7-12 and 13-16 each map to a picture; rows past 16
                        ' keep whatever Form3 showed before.
                        If DBGrid2.CurrentCell.RowIndex <= 3 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "tn-technoel.jpg")
                            GoTo 456
                        End If
                        If DBGrid2.CurrentCell.RowIndex = 4 Or DBGrid2.CurrentCell.RowIndex = 5 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "tn-technovent.jpg")
                            GoTo 456
                        End If
                        If DBGrid2.CurrentCell.RowIndex = 6 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "tn-technostop.jpg")
                            GoTo 456
                        End If
                        If DBGrid2.CurrentCell.RowIndex >= 7 And DBGrid2.CurrentCell.RowIndex <= 12 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "tn-unifl.jpg")
                            GoTo 456
                        End If
                        If DBGrid2.CurrentCell.RowIndex >= 13 And DBGrid2.CurrentCell.RowIndex <= 16 Then
                            Form3.Image1.Image = Image.FromFile(sdir_ + "tn-bikr.jpg")
                            GoTo 456
                        End If
                        GoTo 456
                    Case Else
                        ' Tables without a scheme re-enable this form and skip both display
                        ' blocks.
                        Me.Enabled = True
                        GoTo 735
                End Select
6:
                If Frm2.WindowState = FormWindowState.Minimized Then Frm2.WindowState = FormWindowState.Maximized
                Frm2.Visible = True
                Frm2.Show()
                GoTo 735
456:
                ' Form3 is brought back to normal size if it is minimized, then shown.
                If Form3.WindowState = FormWindowState.Minimized Then Form3.WindowState = FormWindowState.Normal
                Form3.Visible = True
                Form3.Show()
735:
            ' Opens the standard document for the current table. Each test compares ibut and, for
            ' some tables, the selected row or the caption, then puts the path into szap and calls
            ' zap().
            Case 14 'открыть файл с Госстандартом
                ' Tables 43 and 44 use Form4 for short notes, so this form is disabled first. The
                ' block at the end of this branch either shows Form4 or, for the series document,
                ' enables this form again.
                If ibut = 43 Or ibut = 44 Then Me.Enabled = False
                If ibut = 18 Then szap = sbase + "8509-93.doc" : zap()
                If ibut = 19 Then szap = sbase + "8510-86.doc" : zap()
                If ibut = 20 Then szap = sbase + "8240-97.doc" : zap()
                ' The first 17 rows of table 21 follow the older document, shown with a notice;
                ' later rows follow the newer one.
                If ibut = 21 And DBGrid2.CurrentCell.RowIndex < 17 Then
                    i3 = VB.MsgBox("Внимание! ГОСТ 8239-89 не действует!", MsgBoxStyle.Information, "Дополнительная информация")
                    szap = sbase + "8239-89.doc"
                    zap()
                ElseIf ibut = 21 Then
                    szap = sbase + "57837-2017.pdf"
                    zap()
                End If
                If ibut = 22 And DBGrid2.CurrentCell.RowIndex < 25 Then
                    szap = sbase + "103-2006.doc"
                    zap()
                ElseIf ibut = 22 Then
                    szap = sbase + "19903-2015.pdf"
                    zap()
                End If
                If ibut = 23 Then szap = sbase + "8568-77.doc" : zap()
                ' The rebar tables pick their document from the tip_arm text, the same text that
                ' chose the table source.
                If (ibut = 24 Or ibut = 25) And tip_arm.Text = "Тип арматуры - АIII" Then szap = sbase + "5781-82.doc" : zap()
                If (ibut = 24 Or ibut = 25) And tip_arm.Text = "Тип арматуры - А400" Then szap = sbase + "34028-2016.pdf" : zap()
                If (ibut = 24 Or ibut = 25) And tip_arm.Text = "Тип арматуры - А500" Then szap = sbase + "34028-2016.pdf" : zap()
                If (ibut = 24 Or ibut = 25) And tip_arm.Text = "Тип арматуры - А500С" Then szap = sbase + "34028-2016.pdf" : zap()
                If ibut = 26 Then szap = sbase + "24379-2012.pdf" : zap()
                If ibut = 27 Then szap = sbase + "19771-93.doc" : zap()
                If ibut = 28 Then szap = sbase + "19772-93.doc" : zap()
                If ibut = 29 Then szap = sbase + "8278-83.doc" : zap()
                If ibut = 30 Then
                    ' Two rows of table 30 get a notice. Row 24 has its own document, row 17 has
                    ' none, and every other row opens the general one.
                    If DBGrid2.CurrentCell.RowIndex = 24 Or DBGrid2.CurrentCell.RowIndex = 17 Then _
                    i3 = VB.MsgBox("Информация по С21-1000-0.8: В ГОСТе листа б=0.8 нет, но ММК катает, заказывать только для проектов по ММК ! (шаг гофра 100мм). Информация по Н57-750-0.9: В ГОСТе листа б=0.9 нет, но ММК катает, заказывать только для проектов по ММК !", MsgBoxStyle.Information, "Дополнительная информация")
                    If DBGrid2.CurrentCell.RowIndex = 24 Then
                        szap = sbase + "14-101-873-2007.pdf"
                        zap()
                    ElseIf Not DBGrid2.CurrentCell.RowIndex = 17 Then
                        szap = sbase + "24045-2016.pdf"
                        zap()
                    End If
                End If
                If ibut = 31 Then szap = sbase + "2591-2006.doc" : zap()
                ' Table 32 covers several pipe kinds, so its document is chosen from the last
                ' characters of the Frame2 caption set by the picker branch. Changing those
                ' captions changes this lookup.
                If ibut = 32 And Microsoft.VisualBasic.Right(Frame2.Text, 2) = "81" Then _
                    i3 = VB.MsgBox("В проектах использовали сталь 12Х18Н10Т.", MsgBoxStyle.Information, "Дополнительная информация")
                If ibut = 32 And Microsoft.VisualBasic.Right(Frame2.Text, 2) = "81" Then _
                    szap = sbase + "11068-81.doc" : zap()
                If ibut = 32 And Microsoft.VisualBasic.Right(Frame2.Text, 2) = "91" Then _
                    szap = sbase + "10704-91.pdf" : zap()
                If ibut = 32 And Microsoft.VisualBasic.Right(Frame2.Text, 2) = "74" Then _
                    szap = sbase + "8696-74.pdf" : zap()
                If ibut = 32 And Microsoft.VisualBasic.Right(Frame2.Text, 7) = "3262-75" Then _
                    szap = sbase + "3262-75.pdf" : zap()
                If ibut = 33 Then szap = sbase + "10618-80.doc" : zap()
                If ibut = 34 Then szap = sbase + "10619-80.doc" : zap()
                If ibut = 38 Then szap = sbase + "14918-2020.pdf" : zap()
                If ibut = 39 Then
                    ' Table 39's rows are split into four ranges: below 4, exactly 4, 5 to 9, and
                    ' above 9.
                    If DBGrid2.CurrentCell.RowIndex = 4 Then szap = sbase + "7173-54.doc" : zap()
                    If DBGrid2.CurrentCell.RowIndex < 4 Then szap = sbase + "51685-2013.pdf" : zap()
                    If DBGrid2.CurrentCell.RowIndex > 4 And DBGrid2.CurrentCell.RowIndex <= 9 Then szap = sbase + "53866-2010.pdf" : zap()
                    If DBGrid2.CurrentCell.RowIndex > 9 Then szap = sbase + "6368-82.pdf" : zap()
                End If
                If ibut = 40 Then szap = sbase + "1.400-15.tif" : zap()
                If ibut = 41 Then szap = sbase + "1.431-10.tif" : zap()
                If ibut = 42 Then
                    ' A caption ending in 2 means the first series was opened; any other ending
                    ' means the second.
                    If Microsoft.VisualBasic.Right(Frame2.Text, 1) = "2" Then szap = sbase + "5.900-2.tif" : zap() Else szap = sbase + "5.900-3.tif" : zap()
                End If
                ' LoadFile reads the rich-text note into Form4's box; Form4 itself is shown at the
                ' end of this branch.
                If ibut = 43 Then Form4.rtb1.LoadFile(sdir_ + "okno.rtf")
                If ibut = 44 Then Form4.rtb1.LoadFile(sdir_ + "door.rtf")
                If ibut = 46 And DBGrid2.CurrentCell.RowIndex < 3 Then
                    szap = sbase + "8478-81.doc"
                    zap()
                ElseIf ibut = 46 Then
                    szap = sbase + "23279.pdf"
                    zap()
                End If
                If ibut = 47 Then szap = sbase + "8732-78.doc" : zap()
                If ibut = 48 Then szap = sbase + "20429-84.doc" : zap()
                If ibut = 49 Then szap = sbase + "9573-2012.pdf" : zap()
                If ibut = 51 Then szap = sbase + "13580-85.doc" : zap()
                If ibut = 52 Then szap = sbase + "13579-2018.pdf" : zap()
                If ibut = 53 Then
                    ' The beam document is chosen by comparing the whole caption with the
                    ' old-series text set in button 53's dialog.
                    If Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1" Then
                        MsgBox("Серия 1-415.1 аннулирована и заменена на серию 1.015.1-1.95.", MsgBoxStyle.Information, "Дополнительная информация")
                        szap = sbase + "1.415.1-2.tif"
                        zap()
                    Else
                        szap = sbase + "1.015.1-1.95.tif"
                        zap()
                    End If
                End If
                If ibut = 54 Then MsgBox("Данная серия аннулирована, но изделия производят.", MsgBoxStyle.Information, "Дополнительная информация")
                If ibut = 54 Then szap = sbase + "3.004.1-9.tif" : zap()
                If ibut = 57 Then szap = sbase + "17608-2017.pdf" : zap()
                If ibut = 59 Then szap = sbase + "19804-2012.pdf" : zap()
                If ibut = 67 Then
                    ' Table 67's rows 0, 1 to 8, and 9 up each have their own document.
                    ' CurrentRow.Index is used here instead of CurrentCell.
                    If DBGrid2.CurrentRow.Index = 0 Then szap = sbase + "14-102-8-2003.pdf" : zap()
                    If DBGrid2.CurrentRow.Index > 0 And DBGrid2.CurrentRow.Index < 9 Then szap = sbase + "53629-2009.pdf" : zap()
                    If DBGrid2.CurrentRow.Index > 8 Then szap = sbase + "14-2-879-89.pdf" : zap()
                End If
                If ibut = 79 Then
                    If ibut = 79 Then i3 = VB.MsgBox("При оштукатуривании используется сетка номер 20 с проволкой 2мм по ГОСТ 5336-80. Номер сетки соответствует размеру ячейки.", MsgBoxStyle.Information, "Дополнительная информация")
                    DBGrid2_Col = 5
                    ' Column 5 of the selected row names the standard; only an exact match picks
                    ' the first document.
                    If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "ГОСТ 5336-80" Then
                        szap = sbase + "5336-80.doc"
                        zap()
                    Else
                        szap = sbase + "3826-82.doc"
                        zap()
                    End If
                End If
                If ibut = 87 Then szap = sbase + "8639-82.doc" : zap()
                If ibut = 95 Then szap = sbase + "11539-83.doc" : zap()
                If ibut = 96 Then szap = sbase + "1839-80.doc" : zap()
                If ibut = 97 Then szap = sbase + "51829-2001.doc" : zap()
                If ibut = 98 Then szap = sbase + "15588-86.doc" : zap()
                If ibut = 99 Then szap = sbase + "xps.pdf" : zap()
                If ibut = 100 Then szap = sbase + "22042-76.doc" : zap()
                If ibut = 101 Then szap = sbase + "7338-90.doc" : zap()
                If ibut = 103 Then szap = sbase + "31173-2016.pdf" : zap()
                If ibut = 104 Then szap = sbase + "10632-2007.doc" : zap()
                If ibut = 105 Then szap = sbase + "30674-99.doc" : zap()
                If ibut = 106 Then szap = sbase + "30970.pdf" : zap()
                If ibut = 107 Then szap = sbase + "19177-81.doc" : zap()
                If ibut = 108 Then szap = sbase + "530-2012.pdf" : zap()
                If ibut = 109 Then szap = sbase + "30245-2003.pdf" : zap()
                If ibut = 110 And data2_RecordSource = "knauf" Or data2_RecordSource = "knauf1" Then
                    szap = sbase + "1_073_9.tif"
                    zap()
                End If
                ' Each remaining source name from the button 110 dialogs selects its own document.
                If ibut = 110 And data2_RecordSource = "knauf2" Then
                    szap = sbase + "1_031_9.tif"
                    zap()
                End If
                If ibut = 110 And data2_RecordSource = "knauf3" Then
                    szap = sbase + "8_3_2008.pdf"
                    zap()
                End If
                If ibut = 110 And data2_RecordSource = "knauf4" Then
                    szap = sbase + "1_031_9_3.pdf"
                    zap()
                End If
                If ibut = 112 Then szap = sbase + "4028-63.doc" : zap()
                If ibut = 113 Then szap = sbase + "23619-79.doc" : zap()
                If ibut = 114 Then szap = sbase + "3032-76.pdf" : zap()
                If ibut = 115 Then szap = sbase + "285-69.pdf" : zap()
                If ibut = 116 Then szap = sbase + "3306-88.pdf" : zap()
                If ibut = 118 Then szap = sbase + "5088-2005.pdf" : zap()
                If ibut = 119 Then szap = sbase + "9993-74.pdf" : zap()
                If ibut = 120 Then szap = sbase + "21519-2022.pdf" : zap()
                If ibut = 121 Then szap = sbase + "23747-2015.pdf" : zap()
                If ibut = 122 Then szap = sbase + "8691-73.pdf" : zap()
                If ibut = 123 Then szap = sbase + "78-2004.pdf" : zap()
                If ibut = 124 Then szap = sbase + "31938-2012.pdf" : zap()
                If ibut = 125 Then szap = sbase + "57327-2016.pdf" : zap()
                If ibut = 126 Then szap = sbase + "32603-2021.pdf" : zap()
                If ibut = 127 Then szap = sbase + "52664-2010.pdf" : zap()

                If ibut = 56 Then szap = sbase + "9561-2016.pdf" : zap()
                If ibut = 58 Then
                    i3 = VB.MsgBox("Минимальное опирание плиты 120мм !" + vbCrLf + "Размер b - рабочий пролет." + vbCrLf + _
                    "Цифра в марке после дефиса - нагрузка на плиту в т/м2.", MsgBoxStyle.Information, "Дополнительная информация")
                    ' InStr > 1 requires the series text to appear after the first character of
                    ' the caption, which both channel-slab captions satisfy.
                    If InStr(Frame2.Text, "3.006.1-2") > 1 Then szap = sbase + "3.006.1-282.tif" : zap()
                    If InStr(Frame2.Text, "3.006.1-8") > 1 Then szap = sbase + "3.006.1-8.tif" : zap()
                End If
                If ibut = 60 Then
                    i3 = VB.MsgBox("В маркировке: ""п""-c монтажными петлями, ""а""-с анкерными выпусками для крепления балконных плит.", MsgBoxStyle.Information, "Дополнительная информация")
                    szap = sbase + "948-2016.pdf" : zap()
                End If
                If ibut = 61 Then i3 = VB.MsgBox("Расчетная нагрузка на прогон 4000кг/м !", MsgBoxStyle.Information, "Дополнительная информация")
                If ibut = 61 Then szap = sbase + "1.225-2.tif" : zap()
                If ibut = 62 Then
                    i3 = VB.MsgBox("Шпалы тип I - для раздельного рельсового скрепления с резьбовым прикреплением рельса и подкладки к шпале." + vbCrLf + _
                    "Шпалы тип II - для нераздельного анкерного рельсового скрепления с безрезьбовым прикреплением рельса к шпале." + vbCrLf + _
                    "Шпалы тип III - для нераздельного рельсового скрепления с резьбовым прикреплением рельса к шпале.", MsgBoxStyle.Information, "Дополнительная информация")
                    szap = sbase + "54747-2011.pdf" : zap()
                End If
                If ibut = 63 Then
                    i3 = VB.MsgBox("В колонке (Документ) указана где присутсвует данный элемент. В серии 3.003.1-1/87 дополнительно разработаны колодцы, кольца, плиты нестандартных размеров." + vbCrLf + _
                        "В серии 3.900.1-14.1 также дополнительно разработаны колодцы с готовыми отверстиями для пропуска труб,смотри в серии (выясни производятся ли они местными заводами ЖБИ)" + vbCrLf + _
                        "В плитах перекрытия (ПП) после дефиса указан тип нагрузки :" + vbCrLf + _
                        "1-нагрузка до 5кПа/м2 без наезда на люк автотранспорта, заглубление не более 3м" + vbCrLf + _
                        "2-все остальные случаи, нагрузка А11 по СНиП 'Мосты и трубы'. Под нагрузку НК-80 только совместно с дорожными плитами ПД6 и ПД10 без наезда на горловину колодца." + vbCrLf + _
                        "Опорное кольцо КО6 выполняется под люк, либо наращиваем кирпичом и потом люк." + vbCrLf + _
                        "При заказе колец писать в примечание, что они должны быть выполнены со скобами (как нарисовано в серии).", _
                        MsgBoxStyle.Information, "Дополнительная информация")

                    ' YesNoCancel again (1 + 2): Yes, No and Cancel each open a different
                    ' document.
                    i3 = VB.MsgBox("Открыть ГОСТ 8020 (Да), открыть серию 3.900 (Нет), открыть серию 3.003 (Отмена)", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Дополнительная информация")
                    If i3 = 6 Then szap = sbase + "8020-2016.pdf" : zap()
                    If i3 = 7 Then szap = sbase + "3.900.1-14.tif" : zap()
                    If i3 = 2 Then szap = sbase + "3.003.1-187.tif" : zap()
                End If
                If ibut = 65 Then szap = sbase + "8717-2016.pdf" : zap()
                If ibut = 66 Then szap = sbase + "818-3-2011.pdf" : zap()
                If ibut = 68 Then
                    sx = stempdir
                    vl0 = "cmd /q /c start /b /d" + Chr(34) + sx + Chr(34) + " " + Chr(34) + "http:\\www.dessa-kazan.ru" + Chr(34) + " " + Chr(34) _
                            + "http:\\www.dessa-kazan.ru" + Chr(34)

                    ' Table 68 opens a web page instead of a file, started through cmd with
                    ' stempdir as the working folder.
                    Shell(vl0, AppWinStyle.MinimizedFocus)
                End If
                If ibut = 70 Then szap = sbase + "475-2016.pdf" : zap()
                If ibut = 72 Then szap = sbase + "11214-2003.doc" : zap()
                If ibut = 74 Then
                    i3 = VB.MsgBox("Окна типа Г только с одинарным остеклением. Более детальную маркировку в марке делать вручную !", MsgBoxStyle.Information, "Дополнительная информация")
                    szap = sbase + "12506-81.doc" : zap()
                End If
                If ibut = 75 Then szap = sbase + "2590-2006.doc" : zap()
                If ibut = 76 Then szap = sbase + "6727-80.doc" : zap()
                If ibut = 77 Then szap = sbase + "3282-74.doc" : zap()
                If ibut = 78 Then MsgBox("Будет открыто два каталога HILTI.", MsgBoxStyle.Information, "Каталог Hilti")
                ' Two catalogues are opened one after the other by calling zap() twice with
                ' different szap values.
                If ibut = 78 Then szap = sbase + "Screws_Engineering_2018_web.pdf" : zap()
                If ibut = 78 Then szap = sbase + "Anchors_Engineering_2018_web.pdf" : zap()
                If ibut = 80 Then
                    i3 = VB.MsgBox("Т - тяжелый люк для установки на проезжей части улиц и дорог." + vbCrLf + _
                        "Л - легкий люк для установки на тротуарах и пешеходных дорожках.", MsgBoxStyle.Information, "Дополнительная информация")
                End If
                If ibut = 81 Then szap = sbase + "3634-99.doc" : zap()
                If ibut = 82 Then szap = sbase + "13229-78.doc" : zap()
                ' Button 84's two tables are told apart by the source name set in its dialog.
                If ibut = 84 And data2_RecordSource = "болт" Then szap = sbase + "8765-2013.pdf" : zap()
                If ibut = 84 And Not data2_RecordSource = "болт" Then szap = sbase + "4017-2013.pdf" : zap()
                If ibut = 85 Then szap = sbase + "4032-2014.pdf" : zap()
                If ibut = 86 Then
                    i3 = VB.MsgBox("Класс А - твердость шайбы не менее 140НV" + vbCrLf + _
                        "Класс C - твердость шайбы не менее 100НV", MsgBoxStyle.Information, "Дополнительная информация")
                    szap = sbase + "11371-78.doc" : zap()
                End If
                If ibut = 88 Or ibut = 89 Then
                    i3 = VB.MsgBox("Профили ТП-50 и ТПТ-66 с 2008 года не поддерживаются компанией 'Расстал', но могут производится по прежнему на старом оборудовании. Новые более совершенные профиля ТП-45 и ТПТ-65.", _
                             MsgBoxStyle.Information, "Дополнительная информация")
                End If
                If ibut = 90 Then
                    i3 = VB.MsgBox("В качестве пароизоляции в полистовой в стенах использовать 0.1мм", MsgBoxStyle.Information, "Дополнительная информация")
                    szap = sbase + "10354-82.doc" : zap()
                End If
                If ibut = 91 Then
                    i3 = VB.MsgBox("М - Бумага мешочная непропитанная, В - непропитанная влагопрочная (для ветрозащиты в полистовой), Б - пропитана с одной стороны битумом, П - ламинирована полиэтиленом", MsgBoxStyle.Information, "Дополнительная информация")
                    szap = sbase + "2228-81.doc" : zap()
                End If
                If ibut = 92 Then szap = sbase + "1.273.9-5.tif" : zap()
                If ibut = 93 Then szap = sbase + "6266-97.doc" : zap()
                If ibut = 102 Then szap = sbase + "19231.0-83.doc" : zap()
                If ibut = 94 Then szap = sbase + "4640-2011.pdf" : zap()

                If ibut = 43 Or ibut = 44 Then
                    ' For 44, No opens the series document and re-enables this form. Yes, and any
                    ' press for 43, shows Form4 with the note loaded above and restores it if it
                    ' is minimized.
                    If ibut = 44 Then i3 = VB.MsgBox("Открыть кратку информацию (Да) или типовую серию (Нет) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Двери по серии 1.436.3-19")
                    If ibut = 44 And i3 = 7 Then
                        szap = sbase + "1.436.3-19.tif"
                        zap()
                        Me.Enabled = True
                    Else
                        Form4.Show()
                        If Form4.WindowState = FormWindowState.Minimized Then Form4.WindowState = FormWindowState.Normal
                    End If
                End If
4689:
            Case 13 'начать запись по пустой строке
                ' Writes a sheet break into the current row: columns 0..5 get "-----", column 2
                ' gets the caption, and all are coloured green. The "-----" marker is what ends
                ' script generation for button 10.
                On Error GoTo 8383
                icol = DBGrid1.CurrentCell.ColumnIndex
                itn = DBGrid1.CurrentCell.RowIndex
                irow = DBGrid1.CurrentCell.RowIndex
                ' A row is appended first when the current row is the last one, so the current
                ' cell can move one row down afterwards.
                If DBGrid1.RowCount - 1 = DBGrid1.CurrentCell.RowIndex Then DBGrid1.Rows.Add()
                For i3 = 0 To 5
                    DBGrid1_Col = i3
                    If Not i3 = 2 Then
                        DBGrid1.Item(DBGrid1_Col, irow).Value = "-----"
                    Else
                        DBGrid1.Item(DBGrid1_Col, irow).Value = "ДРУГОЙ ЛИСТ"
                    End If
                    DBGrid1.Item(DBGrid1_Col, irow).Style.BackColor = Color.Green
                Next
                ' The cursor moves to the same column one row lower.
                DBGrid1.CurrentCell = DBGrid1(icol, itn + 1)
            Case 16 'строка из списка материалов
                ' Adds the material chosen in combo1 as a grid line. An empty choice does nothing,
                ' and errors from here on leave through label 8383.
                If combo1.Text = "" Then Exit Sub
                On Error GoTo 8383
                icol = DBGrid1.CurrentCell.ColumnIndex
                itn = DBGrid1.CurrentCell.RowIndex
                irow = DBGrid1.CurrentCell.RowIndex
                ' Jumps over the handler body; case 13 uses the same handler label.
                GoTo 8384
8383:
                Exit Sub
8384:
                DBGrid1_Col = 2
                If DBGrid1.RowCount - 1 = DBGrid1.CurrentCell.RowIndex Then DBGrid1.Rows.Add()

                ' The material text goes into column 2 of the current row.
                DBGrid1.Item(DBGrid1_Col, itn).Value = combo1.Text

                ' Texts containing the concrete-class phrase get "м3" in column 5, which the
                ' script generator prints as that row's unit.
                If InStr(combo1.Text, "Бетон класса") > 0 Then DBGrid1.Item(DBGrid1_Col + 3, itn).Value = "м3"


                DBGrid1_Col = 0 'для сохранения состояний кнопок до нажатия на список строк надо ставить режим "-----", "^" или ">"
                ' Group headings get "^" in column 0 and other materials get ">"; the script
                ' generator turns these into its two heading styles. The two concrete grades are
                ' then cleared back to empty so that they print as ordinary rows.
                If combo1.Text = "Бетон В15, м3" Or _
                    combo1.Text = "Бетон В7.5, м3" Or _
                    combo1.Text = "Материал" Or _
                    combo1.Text = "Сборочные единицы" Or _
                    combo1.Text = "Изделия закладные" Or _
                    combo1.Text = "Детали" Then
                    DBGrid1.Item(DBGrid1_Col, itn).Value = "^"
                Else
                    DBGrid1.Item(DBGrid1_Col, itn).Value = ">"
                End If
                If combo1.Text = "Бетон В15, м3" Or _
                    combo1.Text = "Бетон В7.5, м3" Then DBGrid1.Item(DBGrid1_Col, itn).Value = ""


                DBGrid1.CurrentCell = DBGrid1(icol, itn + 1)
        End Select

        ' Common tail for table buttons: the chosen source is queried through data2 into the new
        ' DataTable and bound to DBGrid2. Button 40 is skipped because it opens Form3 instead.
        If fl And Not nbut = 38 + i2 Then
            'заполнение таблицы по нажатию на кнопку
            db.Clear() 'возможно не требуется после выравнивания столбеыцв в кнопке заказа
            ' A source starting with select, in any letter case, runs as written; otherwise it is
            ' treated as a table name and wrapped in SELECT * FROM.
            If LCase(VB.Left(data2_RecordSource, 6)) = "select" Then
                SqlCom2 = New System.Data.OleDb.OleDbCommand(data2_RecordSource, data2)
            End If
            If Not LCase(VB.Left(data2_RecordSource, 6)) = "select" Then
                SqlCom2 = New System.Data.OleDb.OleDbCommand("SELECT * FROM " & data2_RecordSource, data2)
            End If
            ' The connection is opened explicitly and closed after the fill and the binding.
            data2.Open()
            DA = New System.Data.OleDb.OleDbDataAdapter(SqlCom2)
            DA.Fill(db)
            ' Clears any handler set in a branch, such as 8383 or 2020, before binding.
            On Error GoTo 0
            DBGrid2.DataSource = db
            data2.Close()
            ' Every DBGrid2 column is made unsortable, so the rows stay in the order the query
            ' gave them. The profile search and the row-based picture and document lookups depend
            ' on those positions.
            For i3 = 0 To DBGrid2.Columns.Count - 1
                DBGrid2.Columns.Item(i3).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End If

        ' Focus returns to DBGrid1 only when this form is usable and the embedded-parts view (ibut
        ' 40) was not just opened.
        If Not ibut = 40 And Me.Enabled = True And Me.Visible = True Then
            DBGrid1.Focus()
        End If
        ' tbut holds ibut, the current table, for the three enabling decisions below. Command
        ' buttons leave ibut unchanged, so the buttons stay set for the table still shown.
        tbut = ibut
        Select Case tbut
            ' Matches the ibut values that Case 83 handles: 20, 21, and 24 for the rod check.
            Case 20, 21, 24 'сделать кнопку активной для отделов связи
                ToolStripButton83.Enabled = True
            Case Else
                ToolStripButton83.Enabled = False 'сделать кнопку неактивной для всех

        End Select

        ' Keep this list in step with the branches of the scheme Select in Case 12; 30 (profiled
        ' sheet) is switched row by row in DBGrid2_RowColChange.
        Select Case tbut 'для смены схем сдезать кнопку активной
            Case 53, 55, 57, 63, 64, 65, 67, 69, 88, 99, 111
                ToolStripButton12.Enabled = True
            Case Else
                ToolStripButton12.Enabled = False
        End Select

        'для смены маркировки сдезать кнопку активной
        If tbut >= 18 And tbut <= 34 And Not tbut = 30 Or nbut = 14 Or tbut = 38 Or tbut = 39 Or tbut = 41 Or tbut = 42 Or tbut = 43 Or tbut = 44 Or _
            tbut = 46 Or tbut = 47 Or tbut = 48 Or tbut = 49 Or tbut = 51 Or tbut = 52 Or tbut = 53 Or tbut = 54 Or tbut = 40 Or tbut = 54 Or _
            tbut = 56 Or tbut = 57 Or tbut = 58 Or tbut = 59 Or tbut = 60 Or tbut = 61 Or tbut = 62 Or tbut = 63 Or tbut = 65 Or tbut = 66 Or _
            tbut = 67 Or tbut = 68 Or tbut = 70 Or tbut = 71 Or tbut = 72 Or tbut = 74 Or tbut = 75 Or tbut = 76 Or tbut = 77 Or tbut = 78 Or _
            tbut = 79 Or tbut = 80 Or tbut = 81 Or tbut = 82 Or tbut = 84 Or tbut = 85 Or tbut = 86 Or tbut = 87 Or tbut = 88 Or tbut = 89 Or _
            tbut = 90 Or tbut = 91 Or tbut = 92 Or tbut = 93 Or tbut = 94 Or tbut = 95 Or tbut = 96 Or tbut = 97 Or tbut = 98 Or tbut = 99 Or _
            tbut = 100 Or tbut = 101 Or tbut = 102 Or tbut = 103 Or tbut = 104 Or tbut = 105 Or tbut = 106 Or tbut = 107 Or tbut = 108 Or _
            tbut = 109 Or tbut = 110 Or tbut >= 112 And tbut <= 127 Then
            ' And binds tighter than Or, so the first term means 18..34 except 30. The remaining
            ' terms enable the standard button when nbut is 14 itself, when tbut is in the list,
            ' or when tbut is in 112..127. For example, tbut 30 leaves the button disabled unless
            ' button 14 was the one pressed.
            ToolStripButton14.Enabled = True
        Else
            ToolStripButton14.Enabled = False
        End If
        ' Normal end of the method; the labels below are reached only through On Error.
        Exit Sub
780:
        ' Handler for missing picture files in Case 12.
        MsgBox("Не найден искомый файл справочной информации", MsgBoxStyle.Critical, "Ошибка")
        Me.Enabled = True
        Exit Sub
83:
        ' Handler 83 resumes at the statement after the failing one, so a failed copy of spec.lsp
        ' is skipped without notice.
        Resume Next
    End Sub


End Class
