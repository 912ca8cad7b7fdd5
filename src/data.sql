-- Schema of data.mdb, the catalogue next to Spec.exe (a SQLite file under the OleDb stand-in).
-- Tables only, no catalogue rows. Each table: the toolbar button (ibut = 2 + N; toolbar "Case N + i2"
-- in ToolStrip1_ItemClicked) that loads it into DBGrid2, and the routine that reads its cells by
-- position DBGrid2(col, row).
-- REAL where the code does Val()/arithmetic, TEXT where it joins text with + or compares with "...".

-- 18 ugol1: b x t, mass per metre
CREATE TABLE [уголок] ([b, мм] REAL, [t, мм] REAL, [Масса 1м, кг] REAL);
-- 19 inline: 0 x 1 x 2 in the name, 3 mass per metre
CREATE TABLE [уголок1] ([Полка B (большая), мм] REAL, [Полка b (малая), мм] REAL, [t, мм] REAL, [Масса 1м, кг] REAL);
-- 20 inline: 0 name, 5 mass per metre; toolbar 83 (check/pick, rows 0-17 and 18-35): 6 Wx, 7 Wy
CREATE TABLE [швеллер] ([Номер] TEXT, [h, мм] REAL, [b, мм] REAL, [s, мм] REAL, [t, мм] REAL, [Масса 1м, кг] REAL, [Wx, см3] REAL, [Wy, см3] REAL);
-- 21 inline: 0 name (joined with +), 5 mass per metre, 6 standard after "ГОСТ " (+); toolbar 83: 7 Wx, 8 Wy
CREATE TABLE [двутавр] ([Номер] TEXT, [h, мм] REAL, [b, мм] REAL, [s, мм] REAL, [t, мм] REAL, [Масса 1м, кг] REAL, [ГОСТ] TEXT, [Wx, см3] REAL, [Wy, см3] REAL);
-- 22 list(): SELECT [Толщина а, мм], [МАХ ширина листа b, мм], [МАХ длина листа, мм], ГОСТ ... order by index
CREATE TABLE [лист гладкий] ([Толщина а, мм] REAL, [МАХ ширина листа b, мм] REAL, [МАХ длина листа, мм] REAL, [ГОСТ] TEXT, [index] INTEGER);
-- 23 list()
CREATE TABLE [лист рифленный] ([Толщина а, мм] REAL, [Масса 1м2, кг] REAL);
-- 24 (А-I/А240), 25 (А-III, by tip_arm) inline: 0 diameter, 2 mass per metre; toolbar 83 (ibut 24): 0;
-- Button1 (diameter swap): 0, 2
CREATE TABLE [арматура] ([Диаметр, мм] REAL, [Площадь сечения, см2] REAL, [Масса 1м, кг] REAL);
-- 25 (А400/А500/А500С) as above
CREATE TABLE [арматура1] ([Диаметр, мм] REAL, [Площадь сечения, см2] REAL, [Масса 1м, кг] REAL);
-- 26 inline: 0 execution (compared with "2.1" …), 1 d, 2 length, 4/5/6/7 unit mass of bolt/stud/nut/washer
CREATE TABLE [Болты фундаментные] ([Исполнение] TEXT, [d, мм] REAL, [l, мм] REAL, [l0, мм] REAL, [Масса болта, кг] REAL, [Масса шпильки, кг] REAL, [Масса гайки, кг] REAL, [Масса шайбы, кг] REAL);
-- 27 inline: 0 x 1, 2 mass per metre
CREATE TABLE [уголок гнутый] ([b, мм] REAL, [s, мм] REAL, [Масса 1м, кг] REAL);
-- 28 inline: 0 x 1 x 2, 3 mass per metre
CREATE TABLE [уголок гнутый1] ([Полка B (большая), мм] REAL, [Полка b (малая), мм] REAL, [s, мм] REAL, [Масса 1м, кг] REAL);
-- 29 inline: SELECT [h, мм], [b, мм], [s, мм], [Масса 1м, кг], [ОАО "ММК"] ... order by index: 0 x 1 x 2, 3 mass
CREATE TABLE [швеллер гнутый] ([h, мм] REAL, [b, мм] REAL, [s, мм] REAL, [Масса 1м, кг] REAL, [ОАО "ММК"] TEXT, [index] INTEGER);
-- 30 inline: rows 0-16: 0 name, 1 width (mm); rows 17 on: 11 name (joined with +), 13 width; 10 mass per metre
CREATE TABLE [профлист] ([Профиль] TEXT, [Ширина, мм] REAL, [h, мм] REAL, [t, мм] REAL, [A, см2] REAL, [Ix, см4] REAL, [Wx1, см3] REAL, [Wx2, см3] REAL, [ix, см] REAL, [Масса 1м2, кг] REAL, [Масса 1м, кг] REAL, [Обозначение] TEXT, [Шаг гофра, мм] REAL, [Ширина по ГОСТ, мм] REAL);
-- 31 inline: 0 side, 1 mass per metre
CREATE TABLE [прокат квадратный] ([Сторона a, мм] REAL, [Масса 1м, кг] REAL);
-- 32 trub1 (pipe choice 1): SELECT [Наружный диаметр, мм], [Cтенка, мм] (Latin C), [Масса 1м, кг] ... order by index;
-- trub1 for all pipe tables: 0 diameter, 1 wall, 2 mass per metre ([трубы из нерж]: mass computed from 0 and 1)
CREATE TABLE [трубы] ([Наружный диаметр, мм] REAL, [Cтенка, мм] REAL, [Масса 1м, кг] REAL, [index] INTEGER);
CREATE TABLE [трубы спираль] ([Наружный диаметр, мм] REAL, [Стенка, мм] REAL, [Масса 1м, кг] REAL);
CREATE TABLE [трубы из нерж] ([Наружный диаметр, мм] REAL, [Стенка, мм] REAL, [Масса 1м, кг] REAL);
CREATE TABLE [3262_75] ([Условный проход, мм] REAL, [Стенка, мм] REAL, [Масса 1м, кг] REAL, [Наружный диаметр, мм] REAL);
-- 47 (and pipe choice 4) trub1
CREATE TABLE [трубы бесшовные] ([Наружный диаметр, мм] REAL, [Стенка, мм] REAL, [Масса 1м, кг] REAL);
-- 33, 34 vint
CREATE TABLE [винты самонарезающие] ([d, мм] REAL, [l, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 35 inline: 0 name, 5 mass of 1000
CREATE TABLE [заклепки комбинированные] ([Обозначение] TEXT, [d, мм] REAL, [l, мм] REAL, [D головки, мм] REAL, [Толщина пакета, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 36 inline: name "Дюбель-гвоздь-" & 1 & "x" & 0, 2 mass of 1000
CREATE TABLE [дюбели-гвозди] ([l, мм] REAL, [d, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 37 inline: 3 mass of 1000
CREATE TABLE [шайба уплотнительная ШУ-6К] ([d, мм] REAL, [D наружный, мм] REAL, [H, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 38 ocin1
CREATE TABLE [оцинкованная сталь] ([Толщина, мм] REAL, [Масса 1м2, кг] REAL);
-- 39 inline: 0 type (joined with +), 1 standard after "ГОСТ " (+), 2 mass per metre
CREATE TABLE [рельс железнодорожный] ([Тип] TEXT, [ГОСТ] TEXT, [Масса 1м, кг] REAL);
-- 40 Form3 (VS1 = ivs) then inline: 0 name, 2 unit ("м.п.");
-- ivs 0: 12 standard, 9 mass; ivs 1, 2, 5, 6 ([Закладные 501_571] where марка …): 11 standard, 9 mass;
-- ivs 3: 12 standard, 11 mass; ivs 4: 2 standard, 1 mass
CREATE TABLE [Закладные 401_418] ([марка] TEXT, [Тип] TEXT, [Ед. изм.] TEXT, [Пластина a, мм] REAL, [Пластина b, мм] REAL, [Пластина t, мм] REAL, [Анкер d, мм] REAL, [Анкер l, мм] REAL, [Анкеры, шт] REAL, [Масса, кг] REAL, [Сталь пластины] TEXT, [Сталь анкеров] TEXT, [Документ] TEXT);
CREATE TABLE [Закладные 501_571] ([марка] TEXT, [Тип] TEXT, [Ед. изм.] TEXT, [Пластина a, мм] REAL, [Пластина b, мм] REAL, [Пластина t, мм] REAL, [Анкер d, мм] REAL, [Анкер l, мм] REAL, [Анкеры, шт] REAL, [Масса, кг] REAL, [Сталь] TEXT, [Документ] TEXT);
CREATE TABLE [Закладные 101_164] ([марка] TEXT, [Тип] TEXT, [Ед. изм.] TEXT, [Пластина a, мм] REAL, [Пластина b, мм] REAL, [Пластина t, мм] REAL, [Анкер d, мм] REAL, [Анкер l, мм] REAL, [Анкеры, шт] REAL, [Сталь пластины] TEXT, [Сталь анкеров] TEXT, [Масса, кг] REAL, [Документ] TEXT);
CREATE TABLE [Закладная 801] ([марка] TEXT, [Масса, кг] REAL, [Документ] TEXT);
-- 41 inline: 1 name, 4 mass
CREATE TABLE [сетчатое ограждение] ([Тип] TEXT, [Марка] TEXT, [Длина, мм] REAL, [Высота, мм] REAL, [Масса, кг] REAL);
-- 42 inline: select * … where серия = "5.900-2"/"5.900-3": 0 name (Len/Left, +), 3 mass
CREATE TABLE [сальники] ([Марка] TEXT, [Ду, мм] REAL, [D, мм] REAL, [Масса, кг] REAL, [серия] TEXT);
-- 43 inline: 0 name, 4 mass
CREATE TABLE [окна металлические] ([Марка] TEXT, [Ширина, мм] REAL, [Высота, мм] REAL, [Площадь, м2] REAL, [Масса, кг] REAL);
-- 44 inline: 0 name, 3 mass
CREATE TABLE [двери металлические] ([Марка] TEXT, [Ширина, мм] REAL, [Высота, мм] REAL, [Масса, кг] REAL);
-- 46 inline: rows 3 on: 3 and 4 mesh cells (mm) in the name and mass
CREATE TABLE [Сетка сварная] ([Марка] TEXT, [Диаметр проволоки, мм] REAL, [Ширина, мм] REAL, [Ячейка 1, мм] REAL, [Ячейка 2, мм] REAL);
-- 48 inline: reads no cell
CREATE TABLE [Фольгоизол] ([Марка] TEXT, [Толщина, мм] REAL);
-- 49 inline: 0 name (+)
CREATE TABLE [плиты минераловатные] ([Марка] TEXT, [Плотность, кг/м3] REAL);
-- 50 reference only (no spec row)
CREATE TABLE [форматы] ([Формат] TEXT, [Размеры, мм] TEXT);
-- 51 inline: SELECT марка, [Ширина b, мм], [Длина l, мм], [Высота h, мм], [a, мм], [Масса, т] ... order by index: 0 name, 5 mass (t)
CREATE TABLE [Плиты ленточных фундаментов] ([марка] TEXT, [Ширина b, мм] REAL, [Длина l, мм] REAL, [Высота h, мм] REAL, [a, мм] REAL, [Масса, т] REAL, [index] INTEGER);
-- 52 inline: select * order by [Высота h, мм], [Ширина b, мм]: 2 width in the name (joined with +)
CREATE TABLE [блоки фундаментные] ([марка] TEXT, [Длина l, мм] REAL, [Ширина b, мм] TEXT, [Высота h, мм] REAL, [Масса, т] REAL);
-- 53 inline (series 1-415.1): select * order by [Ширина b, мм], [Длина l, мм]: 1 name, 8 series, 9 mass (t);
-- toolbar 12 (drawing): Right(1, 3)
CREATE TABLE [балки фундаментные] ([Тип] TEXT, [Марка] TEXT, [Длина l, мм] REAL, [Ширина b, мм] REAL, [Ширина b1, мм] REAL, [Высота h, мм] REAL, [Объем бетона, м3] REAL, [Расход стали, кг] REAL, [Серия] TEXT, [Масса, т] REAL);
-- 53 inline (series 1.015.1-1.95): select * order by [Длина, мм], [Марка]: 0 name, 2 mass (t)
CREATE TABLE [балки фундаментные 015] ([Марка] TEXT, [Длина, мм] REAL, [Масса, т] REAL, [Ширина b, мм] REAL, [Высота h, мм] REAL);
-- 54 inline: 0 name, 2 mass (t)
CREATE TABLE [блоки дырчатые] ([Марка] TEXT, [Объем бетона, м3] REAL, [Масса, т] REAL);
-- 55 inline: 0 name, 4 mass; Form5 (slab search): 0, 1 length, 2
CREATE TABLE [Плоские плиты ПТП] ([марка] TEXT, [l, мм] REAL, [h/b, мм] TEXT, [Нагрузка, кгс/м2] REAL, [Масса, кг] REAL);
-- 56 inline: 0 name, 5 mass; Form5: 0, 1 length, 2 width
CREATE TABLE [Панели железобетонные ПК] ([марка] TEXT, [l, мм] REAL, [b, мм] REAL, [h, мм] REAL, [Нагрузка, кгс/м2] REAL, [Масса, кг] REAL);
-- 57 inline: 0 name, 5 mass
CREATE TABLE [Плиты тротуарные] ([марка] TEXT, [l, мм] REAL, [b, мм] REAL, [h, мм] REAL, [Объем, м3] REAL, [Масса, кг] REAL);
-- 58 inline: select * order by [l,мм], [b,мм], марка: 0 name, 4 mass; Form5 ([Плиты канальные1]): 0, 1 length, 3 width
CREATE TABLE [Плиты канальные] ([марка] TEXT, [l,мм] REAL, [h,мм] REAL, [b,мм] REAL, [Масса, кг] REAL);
CREATE TABLE [Плиты канальные1] ([марка] TEXT, [l,мм] REAL, [h,мм] REAL, [b,мм] REAL, [Масса, кг] REAL);
-- 59 inline: 0 name, 3 mass
CREATE TABLE [Сваи квадратные] ([марка] TEXT, [Длина, м] REAL, [Сечение, мм] REAL, [Масса, кг] REAL);
-- 60 inline: SELECT Марка, [L, мм], [b, мм], [h, мм], [Масса, кг], [Нагрузка, кг/м] ... where Каталог = "1"/"0": 0 name, 4 mass
CREATE TABLE [Перемыchki] ([Марка] TEXT, [L, мм] REAL, [b, мм] REAL, [h, мм] REAL, [Масса, кг] REAL, [Нагрузка, кг/м] REAL, [Каталог] TEXT);
-- 61 inline: 0 name, 4 mass
CREATE TABLE [Прогоны] ([марка] TEXT, [L, мм] REAL, [b, мм] REAL, [h, мм] REAL, [Масса, кг] REAL);
-- 62 and 123 inline: 0 name
CREATE TABLE [Шпалы 1520] ([Марка] TEXT, [Длина, мм] REAL, [Масса, кг] REAL);
-- 63 butin1: SELECT Марка, [D, мм], [d , мм], [h, мм], [Масса, т], [lxb или a, мм], [Документ], [Примечание] ... order by sort
CREATE TABLE [Колодец] ([Марка] TEXT, [D, мм] REAL, [d , мм] REAL, [h, мм] REAL, [Масса, т] REAL, [lxb или a, мм] TEXT, [Документ] TEXT, [Примечание] TEXT, [sort] INTEGER);
-- 64 inline: 0 name, 4 mass; Form5: 0, 1 length, 2 width
CREATE TABLE [Плиты ЛПС] ([марка] TEXT, [l, мм] REAL, [b, мм] REAL, [h, мм] REAL, [Масса, кг] REAL);
-- 65 stupeni
CREATE TABLE [Ступени] ([Марка] TEXT, [l, мм] REAL, [b, мм] REAL, [h, мм] REAL, [Масса, кг] REAL);
-- 66 cepi
CREATE TABLE [Цепь] ([d, мм] REAL, [Шаг p, мм] REAL, [Масса 1м, кг] REAL);
-- 67 shpunt
CREATE TABLE [шпунт] ([Профиль] TEXT, [Ширина b, мм] REAL, [Высота h, мм] REAL, [Толщина t, мм] REAL, [Масса 1м, кг] REAL, [Масса 1м2 стенки, кг] REAL);
-- 68 inline: 0 name (+); rows 0-2 set the opening limits
CREATE TABLE [Dessa] ([Наименование] TEXT, [Ширина проема, мм] TEXT, [Высота проема, мм] TEXT);
-- 69 inline: 0 name (+)
CREATE TABLE [Двери противопожарные] ([Марка] TEXT, [Ширина, мм] REAL, [Высота, мм] REAL);
-- 70 dver_425
CREATE TABLE [475] ([Марка] TEXT, [Ширина проема, мм] REAL, [Высота проема, мм] REAL);
-- 72 inline: rows 0 (ОД), 1 (БД) only
CREATE TABLE [окна жил 2ост] ([Тип] TEXT, [Описание] TEXT);
-- 74 inline: 0 name (Left/Mid)
CREATE TABLE [окна произв] ([Марка] TEXT, [Ширина, мм] REAL, [Высота, мм] REAL);
-- 75 inline: SELECT [Диаметр, мм], [Масса 1м, кГ] ... order by index: 0 diameter, 1 mass per metre
CREATE TABLE [Прокат круглый] ([Диаметр, мм] REAL, [Масса 1м, кГ] REAL, [index] INTEGER);
-- 76 bt1
CREATE TABLE [Проволока] ([Диаметр, мм] REAL, [Площадь сечения, мм2] REAL, [Масса 1м, кг] REAL);
-- 77 prov: the clicked cell is the diameter (mass computed)
CREATE TABLE [Провол] ([Диаметр, мм] REAL);
-- 78 inline: SELECT Наименование, Марка, Примечание, Артикул ... order by index: 0, 1 name, 3 article
CREATE TABLE [Хилти] ([Наименование] TEXT, [Марка] TEXT, [Примечание] TEXT, [Артикул] TEXT, [index] INTEGER);
-- 79 setkaplet; toolbar 14: 5 standard (= "ГОСТ 5336-80")
CREATE TABLE [Сетка плетеная] ([Номер сетки] TEXT, [Диаметр проволоки, мм] REAL, [Ячейка, мм] REAL, [Ширина, мм] REAL, [Масса 1м2, кг] REAL, [ГОСТ] TEXT);
-- 80 luku
CREATE TABLE [Люки] ([Марка] TEXT, [Масса, кг] REAL);
-- 81 butin2
CREATE TABLE [Люки1] ([Марка] TEXT, [Масса, кг] REAL);
-- 82 zprof
CREATE TABLE [z профиль] ([h, мм] REAL, [b, мм] REAL, [s, мм] REAL, [Масса 1м, кг] REAL);
-- 84 blt2 (4017_2013), blt1 (болт)
CREATE TABLE [4017_2013] ([Резьба] TEXT, [l, мм] REAL, [Масса 1000 шт, кг] REAL);
CREATE TABLE [болт] ([Резьба] TEXT, [l, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 85 guika
CREATE TABLE [Гайки В] ([Резьба] TEXT, [s, мм] REAL, [m, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 86 shaiba: 1 execution (= "1"), 2 and 0 in the name, 3 mass of 1000
CREATE TABLE [Шайбы] ([d, мм] TEXT, [Исполнение] TEXT, [Класс точности] TEXT, [Масса 1000 шт, кг] REAL);
-- 87 tr_kva
CREATE TABLE [Труба квадратная] ([a, мм] REAL, [s, мм] REAL, [Масса 1м, кг] REAL);
-- 88 tp_ok, 89 tp_dv
CREATE TABLE [Окна Татпроф] ([Марка] TEXT, [Описание] TEXT);
CREATE TABLE [Двери Татпроф] ([Марка] TEXT, [Описание] TEXT);
-- 90 butin
CREATE TABLE [Пленка полиэтиленовая] ([Марка] TEXT, [Толщина, мм] REAL, [Масса 1м2, кг] REAL);
-- 91 bumaga
CREATE TABLE [Бумага мешочная] ([Марка] TEXT, [Масса 1м2, г] REAL);
-- 92 cs90: 0 name
CREATE TABLE [Облицовка кипсокартон] ([Марка] TEXT, [Описание] TEXT);
-- 93 gips: 1 type, 0 thickness in the name, 2 mass per m2
CREATE TABLE [Гипсокартон] ([Толщина, мм] REAL, [Тип] TEXT, [Масса 1м2, кг] REAL);
-- 94 vmin: 0 name, 1 mass per m3
CREATE TABLE [Вата минераловатная] ([Марка] TEXT, [Плотность, кг/м3] REAL);
-- 95 faner
CREATE TABLE [фанера бакел] ([Марка] TEXT, [Толщина, мм] REAL, [Масса 1м2, кг] REAL);
-- 96 truasb
CREATE TABLE [Труба асбест] ([Условный проход, мм] REAL, [Длина трубы, мм] REAL, [Масса 1м, кг] REAL);
-- 97 gvl
CREATE TABLE [Гипсоволокнистые листы] ([Толщина, мм] REAL, [Тип] TEXT, [Масса 1м2, кг] REAL);
-- 98 psb
CREATE TABLE [псб] ([Марка] TEXT, [Плотность, кг/м3] REAL);
-- 99 ekstru: 0 name
CREATE TABLE [экструзив] ([Марка] TEXT, [Плотность, кг/м3] REAL);
-- 100 shpil
CREATE TABLE [Шпильки] ([d, мм] REAL, [l, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 101 rezin
CREATE TABLE [Резина] ([Марка] TEXT, [Толщина, мм] REAL, [Масса 1м2, кг] REAL);
-- 102 plita_tp: 0 name, 4 mass (t)
CREATE TABLE [Плиты трамв пут] ([марка] TEXT, [l, мм] REAL, [b, мм] REAL, [h, мм] REAL, [Масса, т] REAL);
-- 103 dve_st / vor_st
CREATE TABLE [Двери металлические по ГОСТ] ([Марка] TEXT, [Ширина, мм] REAL, [Высота, мм] REAL);
-- 104 plita_psd
CREATE TABLE [Плиты ПДС] ([Марка] TEXT, [Толщина, мм] REAL, [Плотность, кг/м3] REAL);
-- 105 okno, 106 dve
CREATE TABLE [Окна пластиковые] ([Тип] TEXT, [Описание] TEXT);
CREATE TABLE [Двери пластиковые] ([Тип] TEXT, [Описание] TEXT);
-- 107 procl
CREATE TABLE [Прокладки] ([Марка] TEXT, [Сечение, мм] TEXT, [Масса 1м, кг] REAL);
-- 108 kirpich1
CREATE TABLE [кирпич] ([Марка] TEXT, [Размеры, мм] TEXT, [Масса, кг] REAL);
-- 109 tr_kva1
CREATE TABLE [Труба прямоугольная] ([h, мм] REAL, [b, мм] REAL, [s, мм] REAL, [Масса 1м, кг] REAL);
-- 110 knauf: 0 name (rows 0-13 per metre), 2 unit mass; knauf1..knauf4: knauf1
CREATE TABLE [knauf] ([Наименование] TEXT, [Ед. изм.] TEXT, [Масса, кг] REAL);
CREATE TABLE [knauf1] ([Наименование] TEXT, [Ед. изм.] TEXT, [Масса, кг] REAL);
CREATE TABLE [knauf2] ([Наименование] TEXT, [Ед. изм.] TEXT, [Масса, кг] REAL);
CREATE TABLE [knauf3] ([Наименование] TEXT, [Ед. изм.] TEXT, [Масса, кг] REAL);
CREATE TABLE [knauf4] ([Наименование] TEXT, [Ед. изм.] TEXT, [Масса, кг] REAL);
-- 111 techno: 0 name, 1 standard
CREATE TABLE [техноэлласт] ([Наименование] TEXT, [Документ] TEXT);
-- 112 gvozdi
CREATE TABLE [Гвозди] ([d, мм] REAL, [l, мм] REAL, [Масса 1000 шт, кг] REAL);
-- 113 mkr: 0 name
CREATE TABLE [Муллит] ([Наименование] TEXT);
-- 114 barash
CREATE TABLE [барашки] ([Резьба] TEXT, [Масса 1000 шт, кг] REAL);
-- 115 koluch
CREATE TABLE [колючка] ([Марка] TEXT, [Диаметр проволоки, мм] REAL, [Масса 1м, кг] REAL);
-- 116 setka_kvad
CREATE TABLE [сетка_квадрат] ([Номер сетки] TEXT, [Диаметр проволоки, мм] REAL, [Масса 1м2, кг] REAL);
-- 117 shb
CREATE TABLE [огнеупор] ([Марка] TEXT, [Размеры, мм] TEXT, [Масса, кг] REAL);
-- 118 petl
CREATE TABLE [петли] ([Марка] TEXT, [Описание] TEXT);
-- 119 penyka
CREATE TABLE [penyka] ([Марка] TEXT, [Описание] TEXT);
-- 120 okn_al: rows 0 (ОА), 1 (БА) only
CREATE TABLE [okno_al] ([Тип] TEXT, [Описание] TEXT);
-- 121 dve_al
CREATE TABLE [dver_al] ([Тип] TEXT, [Описание] TEXT);
-- 122 shamot
CREATE TABLE [кирпич_ш] ([Марка] TEXT, [Размеры, мм] TEXT, [Масса, кг] REAL);
-- 124 inline: name 0-1-2/3
CREATE TABLE [арматура_akp] ([Вид] TEXT, [Диаметр, мм] REAL, [Прочность, МПа] REAL, [Модуль упругости, ГПа] REAL);
-- 125 dve_st_poj
CREATE TABLE [Двери противопожарные по ГОСТ] ([Марка] TEXT, [Описание] TEXT);
-- 126 sendv
CREATE TABLE [сендвич] ([Марка] TEXT, [Толщина, мм] REAL, [Масса 1м2, кг] REAL);
-- 127 trubospunt
CREATE TABLE [трубошпунт] ([Наружный диаметр, мм] REAL, [Стенка, мм] REAL, [Масса 1м, кг] REAL);
