-- Schema of the older spec file (a Jet-format .spc, opened as stempdir & "\spec.mdb"; a SQLite file
-- under the OleDb stand-in). of1_Click reads
-- "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип
-- from спецификация order by por" and copies the ten cells into DBGrid1 by position, as text.
CREATE TABLE [спецификация] ([марка] TEXT, [обозначение] TEXT, [наименование] TEXT, [количество] TEXT, [масса ед, кг] TEXT, [примечание] TEXT, [A] TEXT, [B] TEXT, [C] TEXT, [Тип] TEXT, [por] INTEGER);
