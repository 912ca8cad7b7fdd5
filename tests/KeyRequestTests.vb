Imports System.Linq

''' <summary>The key request on a machine whose registry names the processor (a process of its own: Mono
''' keeps registry values in memory, and the other licence tests run with none).</summary>
Public Class KeyRequestTests
    ''' <summary>Where the registry names the processor, as Windows does, the request is saved whole:
    ''' the text, the name, and the text coded with the name (first code: "K" + "T").</summary>
    <Fact>
    Public Sub KeyRequestIsSavedCodedWithTheProcessorName()
        Dim created = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("HARDWARE") Is Nothing
        Dim cpu = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("HARDWARE\DESCRIPTION\SYSTEM\CentralProcessor\0")
        cpu.SetValue("ProcessorNameString", "T")
        cpu.Flush()
        Try
            Ui.Run(Sub()
                       Dim f = Spec.My.MyProject.Forms.Form1
                       Dim pkl = IO.Path.Combine(Ui.WorkDir, "request2")
                       Ui.Answer("OK", "Yes")
                       Choose(f.CD1Save, pkl)
                       f.m_kl_ish.PerformClick()
                       Assert.DoesNotContain("Ошибка записи", String.Join("|", Ui.Seen))
                       Dim lines = IO.File.ReadAllLines(pkl & ".pkl").ToList()
                       Assert.Equal("""159""", lines(lines.IndexOf("""T""") + 2))
                   End Sub)
        Finally
            If created Then Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("HARDWARE") Else cpu.DeleteValue("ProcessorNameString")
        End Try
    End Sub
End Class
