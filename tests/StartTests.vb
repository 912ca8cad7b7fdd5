Imports System.Linq
Imports System.Threading

Public Class StartTests
    ''' <summary>The program's own start: keyhttp (no key.key) opens Form1 with its menus, tool strips
    ''' and grids, and the program runs until Form1 is closed.</summary>
    <Fact>
    Public Sub StartOpensTheMainWindowAndEndsWithIt()
        Dim seen As String = ""
        Dim th As New Thread(Sub()
                                 Dim look As New System.Windows.Forms.Timer With {.Interval = 3000}
                                 AddHandler look.Tick, Sub()
                                                           look.Stop()
                                                           Dim f1 = Application.OpenForms.OfType(Of Spec.Form1)().Single()
                                                           seen = String.Join(",", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name)) &
                                                                  "|" & f1.MainMenu1.Items.Count & "|" & f1.ToolStrip1.Items.Count & "|" & f1.ToolStrip2.Items.Count &
                                                                  "|" & f1.DBGrid1.Visible & f1.DBGrid2.Visible
                                                           f1.Close()
                                                       End Sub)
                                 look.Start()
                                 Spec.My.MyProject.Application.Run(New String() {})
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        IO.File.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "ZENMETRO", "SP_1.8", "key.key"))
        th.Start()
        Assert.True(th.Join(60000), "the program did not end when Form1 was closed")
        Dim parts = seen.Split("|"c)
        Assert.Equal("Form1", parts(0))
        Assert.True(CInt(parts(1)) > 0 And CInt(parts(2)) > 100 And CInt(parts(3)) = 13, seen)
        Assert.Equal("TrueTrue", parts(4))
    End Sub
End Class
