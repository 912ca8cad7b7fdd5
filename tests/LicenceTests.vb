Imports System.Linq
Imports System.Reflection
Imports Spec

''' <summary>
''' Licence check (no key: the program stays in its demo state), key request and install, the
''' licence-server stand-in that always refuses, settings, proxy and the update check.
''' </summary>
Public Class LicenceTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Function Run(ByVal o As Object, ByVal name As String, ParamArray args As Object()) As Object
        Return o.GetType().GetMethod(name, Hidden Or BindingFlags.Public).Invoke(o, If(args.Length = 0, Nothing, args))
    End Function

    Private Shared Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, Hidden).GetValue(o)
    End Function

    ''' <summary>The boxes shown while the action ran.</summary>
    Private Shared Function Shown(ByVal action As Action) As String
        Dim n = Ui.Seen.Count
        action()
        Return String.Join("|", Ui.Seen.Skip(n))
    End Function

    ''' <summary>key.key as keyhttp_Load reads it: the key server's address, each character as a three-digit code.</summary>
    Private Shared Sub KeyFile(ByVal url As String)
        IO.File.WriteAllText(Module1.stempdir_ & "key.key", String.Concat(url.Select(Function(c) Format(AscW(c), "000"))) & vbCrLf)
    End Sub

    Friend Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Cancel (the label's click) while keyhttp checks for updates: the check ends and Form1 works again.</summary>
    <Fact>
    Public Sub CancelEndsTheUpdateCheck()
        Ui.Run(Sub()
                   Module1.i_keyform = 1
                   Spec.My.MyProject.Forms.Form1.Enabled = False
                   Run(New keyhttp(), "Label1_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(2S, Module1.i_keyform)
                   Assert.True(Spec.My.MyProject.Forms.Form1.Enabled)
                   Module1.i_keyform = 0
               End Sub)
    End Sub

    ''' <summary>Without a key, a fourth spec row is refused: the demo message, half of the catalogue locked.</summary>
    <Fact>
    Public Sub DemoAllowsThreeSpecRows()
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   Dim rows = f.DBGrid1.RowCount
                   f.DBGrid1.RowCount = 3
                   f.ToolStrip1.Items(18).Enabled = True
                   Ui.Answer("OK")
                   Assert.Contains("В Демоверсии программы количество строк в спецификации не более трех", Shown(Sub() Run(f, "DBGrid2_MouseDoubleClick", f.DBGrid2, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))))
                   Assert.Equal(3, f.DBGrid1.RowCount)
                   Assert.False(f.ToolStrip1.Items(18).Enabled)
                   f.DBGrid1.RowCount = rows
               End Sub)
    End Sub

    ''' <summary>The catalogue's first double-click computes the fingerprint where the registry and the
    ''' hardware ids answer nothing: the check fails, rows may be added, and the OS name ends the
    ''' double-click's wait.</summary>
    <Fact>
    Public Sub FingerprintWithoutRegistryFailsTheCheck()
        Ui.Run(Sub()
                   Dim f As New Form1()
                   Run(f, "xxx")
                   Assert.Equal(-1.0, Field(f, "dsys1"))
                   Assert.Equal(1.0, Field(f, "dsys6"))
                   Assert.NotEqual("", Field(f, "sys3"))
               End Sub)
    End Sub

    ''' <summary>The key request shows the fingerprint that Timer10 hands over, the account and the
    ''' network. Saved as the .pkl file chosen, the request text is written, but its coding with the
    ''' processor's name, which the registry does not give here, fails: the error is told and the
    ''' file is closed.</summary>
    <Fact>
    Public Sub KeyRequestShowsTheFingerprint()
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   Dim pkl = IO.Path.Combine(Ui.WorkDir, "request")
                   Ui.Answer("OK", "Yes")
                   Choose(f.CD1Save, pkl)
                   Dim seen = Shown(Sub() f.m_kl_ish.PerformClick())
                   Assert.Contains("Ключ: Key: SP_1.10.0* " & Format(Field(f, "dsys"), "0") & "*", seen)
                   Assert.Contains("STATUS: ", seen)
                   Assert.Contains("NET: Other", seen)
                   Assert.Contains("Параметры ключа: Сохранить параметры ключа в файл на диск ?", seen)
                   Assert.True(f.kl.Enabled)
                   Assert.EndsWith("Ошибка записи: Ошибка записи файла.", seen)
                   Assert.StartsWith("""Key: SP_1.10.0* " & Format(Field(f, "dsys"), "0") & "*", IO.File.ReadAllText(pkl & ".pkl"))
               End Sub)
    End Sub

    ''' <summary>The key file chosen is copied into the working folder as key.key, which the next start
    ''' reads (StartTests: the key server it names refuses).</summary>
    <Fact>
    Public Sub ChosenKeyFileIsInstalled()
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   Dim k = IO.Path.Combine(Ui.WorkDir, "dl", "key.key")
                   IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(k))
                   IO.File.WriteAllText(k, "104116116112058047047049050055046048046048046049047" & vbCrLf) ' http://127.0.0.1/
                   Ui.Answer("OK")
                   Choose(f.CD1Open, k)
                   Assert.Contains("Ключ скопирован успешно", Shown(Sub() f.m_kl_reg.PerformClick()))
                   Assert.Equal(IO.File.ReadAllText(k), IO.File.ReadAllText(Module1.stempdir_ & "key.key"))
                   IO.File.Delete(Module1.stempdir_ & "key.key")
               End Sub)
    End Sub

    ''' <summary>A key file of another name is refused.</summary>
    <Fact>
    Public Sub KeyFileOfAnotherNameIsRefused()
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   IO.File.WriteAllText(IO.Path.Combine(Ui.WorkDir, "a.key"), "")
                   Ui.Answer("OK")
                   Choose(f.CD1Open, IO.Path.Combine(Ui.WorkDir, "a.key"))
                   Assert.Contains("Имя файла должно быть key.key.", Shown(Sub() f.m_kl_reg.PerformClick()))
                   Assert.False(IO.File.Exists(Module1.stempdir_ & "key.key"))
               End Sub)
    End Sub

    ''' <summary>The key folder opens with the system's opener (a stand-in for xdg-open on the PATH).</summary>
    <Fact>
    Public Sub KeyFolderOpensWithTheSystemOpener()
        Assert.Equal(Ui.WorkDir & "/", Opened(Sub() Spec.My.MyProject.Forms.Form1.m_kl_dir.PerformClick()))
    End Sub

    ''' <summary>A local answer key that the check does not accept leaves the key menu shown.</summary>
    <Fact>
    Public Sub WrongLocalKeyLeavesTheProgramUnregistered()
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   Ui.Answer("Yes", "OK")
                   f.m_kl_loc.PerformClick()
                   Assert.True(f.Frame12.Visible)
                   For Each c In "1234567"
                       Run(f, "Text15_KeyPress", f.Text15, New KeyPressEventArgs(c))
                   Next
                   Assert.Contains("Регистрация локальным ключом", Shown(Sub() f.Command29.PerformClick()))
                   Assert.False(f.Frame12.Visible)
                   Assert.Equal(-1.0, Field(f, "dsys1"))
                   Assert.True(f.kl.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub LicenceInformationShowsTheDemoState()
        Ui.Run(Sub()
                   Spec.My.MyProject.Forms.Form1.m_info_lic.PerformClick()
                   Dim l = Application.OpenForms.OfType(Of licenz)().Single()
                   Assert.Contains("SP_1.10.0", l.Label1.Text)
                   Assert.Contains("не зарегистрирована (демоверсия)", l.Label1.Text)
                   l.Command1.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub GostFolderGetsATrailingBackslash()
        Ui.Run(Sub()
                   Dim f As New Form1()
                   Ui.Answer("/data/gost")
                   Run(f, "Command10_Click", f.Command10, EventArgs.Empty)
                   Assert.Equal("/data/gost\", Field(f, "sbase"))
               End Sub)
    End Sub

    ''' <summary>The folder the close wrote is read back when the form first comes up.</summary>
    <Fact>
    Public Sub GostFolderIsReadBackAtStart()
        Ui.Run(Sub()
                   FileOpen(1, Module1.stempdir_ & "sbase", OpenMode.Output)
                   WriteLine(1, "/data/gost\")
                   FileClose(1)
                   Dim f As New Form1()
                   Run(f, "Form1_Activated", f, EventArgs.Empty)
                   IO.File.Delete(Module1.stempdir_ & "sbase")
                   Assert.Equal("/data/gost\", Field(f, "sbase"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BarDecimalsAreSet()
        Ui.Run(Sub()
                   Dim f As New Form1()
                   Ui.Answer("3")
                   f.m_kolz.PerformClick()
                   Assert.StartsWith(" 3 - количество знаков", f.m_kolz.Text)
               End Sub)
    End Sub

    ''' <summary>More than five decimals are refused.</summary>
    <Fact>
    Public Sub TotalDecimalsAboveFiveAreRefused()
        Ui.Run(Sub()
                   Dim f As New Form1()
                   Dim t = f.m_kolz1.Text
                   Ui.Answer("6")
                   f.m_kolz1.PerformClick()
                   Assert.Equal(t, f.m_kolz1.Text)
               End Sub)
    End Sub

    ''' <summary>The proxy form's settings are what keyhttp_Load reads at the next start.</summary>
    <Fact>
    Public Sub ProxySettingsAreReadAtTheNextStart()
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   f.m_proxy.PerformClick()
                   Assert.False(f.Enabled)
                   Dim p = Application.OpenForms.OfType(Of proxy)().Single()
                   p.Text1.Text = "10.0.0.5" : p.Text2.Text = "3128" : p.Text3.Text = "user" : p.Text4.Text = "pa,ss"
                   p.Command1.PerformClick()
                   Assert.True(f.Enabled)
                   Module2.s_proxy_pass = "" : Module2.b_proxy = False
                   Module1.i_keyform = 2
                   Run(New keyhttp(), "keyhttp_Load", Nothing, EventArgs.Empty)
                   Module1.i_keyform = 0
                   Assert.True(Module2.b_proxy)
                   Assert.Equal({"10.0.0.5", "3128", "user", "pa,ss"}, {Module2.s_proxy_adress, Module2.s_proxy_port, Module2.s_proxy_logo, Module2.s_proxy_pass})
                   IO.File.Delete(Module1.stempdir_common & "proxy.prx")
                   Module2.b_proxy = False
               End Sub)
    End Sub

    ''' <summary>An empty address turns the proxy off and removes its settings.</summary>
    <Fact>
    Public Sub EmptyProxyAddressTurnsTheProxyOff()
        Ui.Run(Sub()
                   IO.File.WriteAllText(Module1.stempdir_common & "proxy.prx", "")
                   Spec.My.MyProject.Forms.Form1.m_proxy.PerformClick()
                   Dim p = Application.OpenForms.OfType(Of proxy)().Single()
                   p.Text1.Text = ""
                   p.Command1.PerformClick()
                   Assert.False(Module2.b_proxy)
                   Assert.False(IO.File.Exists(Module1.stempdir_common & "proxy.prx"))
               End Sub)
    End Sub

    Private Shared Sub VersionList(ByVal ParamArray records As String())
        FileOpen(1, Module1.stempdir_ & "zenmetro_new.txt", OpenMode.Output)
        For Each r In records
            WriteLine(1, r.Split(";"c))
        Next
        WriteLine(1, "end")
        FileClose(1)
    End Sub

    ''' <summary>The start's update check: a listed version other than the running one is newer (2).</summary>
    <Fact>
    Public Sub StartUpdateCheckFindsANewerVersion()
        Ui.Run(Sub()
                   VersionList("SP;SP_1;.10;.0;10;http://127.0.0.1/a;a.dll", "SP;SP_1;.10;.1;10;http://127.0.0.1/Spec.exe;Spec.exe")
                   Dim f As New Form1()
                   f.GetType().GetField("i_status", Hidden).SetValue(f, 1S)
                   Run(f, "new_q")
                   Assert.Equal(2S, Field(f, "i_status"))
               End Sub)
    End Sub

    ''' <summary>Only the running version listed: no update (1).</summary>
    <Fact>
    Public Sub StartUpdateCheckWithTheRunningVersionFindsNone()
        Ui.Run(Sub()
                   VersionList("SP;SP_1;.10;.0;10;http://127.0.0.1/Spec.exe;Spec.exe")
                   Dim f As New Form1()
                   f.GetType().GetField("i_status", Hidden).SetValue(f, 1S)
                   Run(f, "new_q")
                   Assert.Equal(1S, Field(f, "i_status"))
               End Sub)
    End Sub

    ''' <summary>keyhttp's update download (i_keyform 4, as new_q sets it) with the file length the list gives.</summary>
    Private Shared Function Download(ByVal length As String) As String
        Dim seen As String = Nothing
        Ui.Run(Sub()
                   Using srv As New KeyServer(FreePort())
                       VersionList("SP;SP_1;.10;.1;" & length & ";" & srv.Url & "Spec.exe;Spec.exe")
                       IO.Directory.CreateDirectory(Module1.stempdir_ & "new")
                       Module1.s_newver = "SP_1.10.1"
                       Module1.i_keyform = 4
                       Spec.My.MyProject.Forms.Form1.Enabled = False
                       Ui.Answer("OK")
                       seen = Shown(Sub()
                                        Dim k As New keyhttp()
                                        k.Show()
                                        Run(k, "keyhttp_Activated", k, EventArgs.Empty)
                                    End Sub)
                   End Using
                   Assert.Equal(5S, Module1.i_keyform)
                   Assert.True(Spec.My.MyProject.Forms.Form1.Enabled)
                   Module1.i_keyform = 0
               End Sub)
        Return seen
    End Function

    <Fact>
    Public Sub UpdateIsDownloaded()
        Assert.Contains("Загрузка обновлений: Обновление успешно загружено", Download(CStr(Len(KeyServer.Refusal))))
        Assert.Equal(KeyServer.Refusal, IO.File.ReadAllText(Module1.stempdir_ & "new/Spec.exe"))
    End Sub

    ''' <summary>A file of another length than listed is refused and the downloaded files are removed.</summary>
    <Fact>
    Public Sub UpdateOfTheWrongLengthIsRemoved()
        Assert.Contains("несоответствие длины файла", Download("12345"))
        Assert.False(IO.File.Exists(Module1.stempdir_ & "new/Spec.exe"))
    End Sub

    ''' <summary>The drives' catalogue (30) offers the scheme button on rows 3, 4, 7 and 13.</summary>
    <Fact>
    Public Sub DriveRowsOfferTheScheme()
        Ui.Run(Sub()
                   Dim f = Spec.My.MyProject.Forms.Form1
                   Dim dt As New DataTable
                   dt.Columns.Add("a")
                   For i = 0 To 19
                       dt.Rows.Add(CStr(i))
                   Next
                   Dim src = f.DBGrid2.DataSource
                   f.DBGrid2.DataSource = dt
                   Dim b = Module1.ibut
                   Module1.ibut = 30
                   f.DBGrid2.CurrentCell = f.DBGrid2(0, 7)
                   Run(f, "DBGrid2_RowColChange")
                   Dim on7 = f.ToolStripButton12.Enabled
                   f.DBGrid2.CurrentCell = f.DBGrid2(0, 8)
                   Run(f, "DBGrid2_RowColChange")
                   Module1.ibut = b
                   f.DBGrid2.DataSource = src
                   Assert.True(on7)
                   Assert.False(f.ToolStripButton12.Enabled)
               End Sub)
    End Sub
End Class
