Imports System.Reflection
Imports System.Linq

''' <summary>The catalogue data.mdb built from src/data.sql, read through the program's own loading code.</summary>
Public Class CatalogueDataTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Toolbar button 29 (bent channels) loads "select … from [швеллер гнутый] order by index":
    ''' Jet's bare "index" runs under SQLite and the empty catalogue gives the five chosen columns, no rows.</summary>
    <Fact>
    Public Sub CatalogueButtonLoadsItsSelectOrderedByIndex()
        Dim t As DataTable = Nothing
        Ui.Run(Sub()
                   Dim f1 = Spec.My.MyProject.Forms.Form1
                   Toolbar(29)
                   t = CType(f1.DBGrid2.DataSource, DataTable)
               End Sub)
        Assert.Equal("h, мм|b, мм|s, мм|Масса 1м, кг|ОАО ""ММК""", String.Join("|", t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
        Assert.Equal(0, t.Rows.Count)
    End Sub

    ''' <summary>Form5's slab search runs select * over its four slab tables and puts back the grid's
    ''' catalogue; an empty catalogue finds no slab.</summary>
    <Fact>
    Public Sub SlabSearchReadsTheSlabTablesAndRestoresTheCatalogue()
        Dim found As Integer = -1
        Dim t As DataTable = Nothing
        Ui.Run(Sub()
                   Spec.Module2.data2_RecordSource = "[Плиты тротуарные]"
                   Ui.Answer("6", "100")
                   GetType(Spec.Form5).GetMethod("Command1_Click", Hidden).Invoke(Spec.My.MyProject.Forms.Form5, {Nothing, EventArgs.Empty})
                   found = Spec.My.MyProject.Forms.Form5.List1.Items.Count
                   t = CType(Spec.My.MyProject.Forms.Form1.DBGrid2.DataSource, DataTable)
               End Sub)
        Assert.Equal(0, found)
        Assert.Equal("select * from [Плиты тротуарные]", Spec.Module2.data2_RecordSource)
        Assert.Equal("марка", t.Columns(0).ColumnName)
        Assert.Equal(6, t.Columns.Count)
    End Sub
End Class
