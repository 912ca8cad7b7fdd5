Imports System.Linq

Public Class StartTests
    ''' <summary>The program's own start with no key.key: keyhttp opens Form1 with its menus, both
    ''' tool strips and the grids, then closes itself.</summary>
    <Fact>
    Public Sub StartOpensTheMainWindow()
        Dim names As String = "", f1 As Spec.Form1 = Nothing
        Ui.Run(Sub()
                   names = String.Join(",", Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).Select(Function(f) f.Name))
                   f1 = Spec.My.MyProject.Forms.Form1
               End Sub)
        Assert.Equal("Form1", names)
        Assert.True(f1.MainMenu1.Items.Count > 0 And f1.ToolStrip1.Items.Count > 100 And f1.ToolStrip2.Items.Count = 13)
        Assert.True(f1.DBGrid1.Visible And f1.DBGrid2.Visible)
    End Sub
End Class
