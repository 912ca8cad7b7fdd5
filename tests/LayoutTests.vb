Imports System.Linq
Imports System.Reflection

''' <summary>
''' Form1's layout as the code uses it: the licence check started at start-up and the spec grid's
''' ten columns.
''' </summary>
Public Class LayoutTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Const Ten As String = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por"

    ''' <summary>Without a key the check leaves the key menu shown and the even catalogue items 18
    ''' to 124 off; the odd ones work.</summary>
    <Fact>
    Public Sub StartWithoutAKeyLeavesHalfTheCatalogueOff()
        Dim f1 As Spec.Form1 = Nothing
        Ui.Run(Sub() f1 = Spec.My.MyProject.Forms.Form1)
        Ui.Run(Sub()
                   Ui.Wait(1500)
                   Assert.False(f1.Timer8.Enabled)
                   Assert.True(f1.kl.Visible)
                   Assert.Equal("ToolStripButton20", f1.ToolStrip1.Items(18).Name)
                   Assert.False(f1.ToolStrip1.Items(18).Enabled Or f1.ToolStrip1.Items(124).Enabled)
                   Assert.True(f1.ToolStrip1.Items(17).Enabled And f1.ToolStrip1.Items(19).Enabled)
               End Sub)
    End Sub

    ''' <summary>Command12 switches the ten-column view to six columns: A, B, C and Тип go.</summary>
    <Fact>
    Public Sub TenColumnViewSwitchesToSix()
        Ui.Run(Sub()
                   Dim f As New Spec.Form1()
                   GetType(Spec.Form1).GetField("data1_RecordSource", Hidden).SetValue(f, Ten)
                   GetType(Spec.Form1).GetMethod("Command12_Click", Hidden).Invoke(f, {f, EventArgs.Empty})
                   Assert.Equal({True, True, True, True, True, True, False, False, False, False},
                                Enumerable.Range(0, 10).Select(Function(i) f.DBGrid1.Columns(i).Visible).ToArray())
               End Sub)
    End Sub

End Class
