Imports System.Collections.Generic
Imports System.Linq
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one long-lived UI thread (the program's default form instances belong to the
''' thread that made them) and answers the program's message and input boxes as a user would.
''' </summary>
Public Module Ui
    Private host As Control
    ''' <summary>Texts of the message and input boxes shown so far: title, then prompt.</summary>
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)

    ''' <summary>Queues answers for the next boxes: a button's text ("Yes", "No", "OK", "Cancel")
    ''' for a message box, the text to type for an input box (Nothing presses Cancel).</summary>
    Public Sub Answer(ParamArray texts As String())
        For Each t In texts
            answers.Enqueue(t)
        Next
    End Sub

    ''' <summary>The program's working folder (stempdir_), emptied before the program starts.</summary>
    Public ReadOnly WorkDir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "ZENMETRO", "SP_1.8")

    ''' <summary>Runs the action on the program's UI thread; the first call starts the program's
    ''' first form keyhttp and its main window Form1.</summary>
    Public Sub Run(ByVal action As Action)
        If host Is Nothing Then
            If IO.Directory.Exists(WorkDir) Then IO.Directory.Delete(WorkDir, True)
            Dim ready As New ManualResetEvent(False)
            Dim th As New Thread(Sub()
                                     host = New Control()
                                     host.CreateControl()
                                     Dim poll As New System.Windows.Forms.Timer With {.Interval = 50}
                                     AddHandler poll.Tick, AddressOf Reply
                                     poll.Start()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
            th.SetApartmentState(ApartmentState.STA)
            th.IsBackground = True
            th.Start()
            ' Ends the program's message loop before the test domain goes, so the runner can finish.
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() host.Invoke(Sub() Application.ExitThread())
            ready.WaitOne()
            ' The program's first form sets the working folders; with the test runner's arguments on
            ' the command line it closes itself at once instead of showing Form1, so Form1 is shown
            ' here as keyhttp shows it when there are none.
            host.Invoke(Sub()
                            Spec.My.MyProject.Forms.keyhttp.Show()
                            If Not Spec.My.MyProject.Forms.Form1.Visible Then Spec.My.MyProject.Forms.Form1.Show()
                        End Sub)
        End If
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        answers.Clear()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the UI thread handle its pending messages and timers for a while.</summary>
    Public Sub Wait(ByVal ms As Integer)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>Runs f's event handler name as its control raises it (sender f unless given).</summary>
    Public Sub Handler(ByVal f As Object, ByVal name As String, Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing)
        f.GetType().GetMethod(name, Hidden).Invoke(f, {If(sender, f), If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Runs action on the UI thread with a stand-in for the system's opener (xdg-open) first
    ''' on the PATH, and returns what the program handed to it (5 s at most).</summary>
    Public Function Opened(ByVal action As Action) As String
        Dim bin = IO.Path.Combine(IO.Path.GetTempPath(), "spec_opener_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(bin)
        IO.File.WriteAllText(bin & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > """ & bin & "/opened""" & vbLf)
        Shell("chmod +x """ & bin & "/xdg-open""", AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Run(action)
        For i = 1 To 50
            If IO.File.Exists(bin & "/opened") Then Exit For
            Thread.Sleep(100)
        Next
        Return IO.File.ReadAllText(bin & "/opened").Trim()
    End Function

    ''' <summary>Clicks button n of the main window's toolbar as the user does.</summary>
    Public Sub Toolbar(ByVal n As Integer)
        Dim f = Spec.My.MyProject.Forms.Form1
        Handler(f, "ToolStrip1_ItemClicked", f.ToolStrip1, New ToolStripItemClickedEventArgs(f.ToolStrip1.Items("ToolStripButton" & n)))
    End Sub

    ''' <summary>Answers the next file dialog d shows (a timer of the test, ticking in the dialog's
    ''' loop): types the file's path and presses Open or Save, or with Nothing presses Cancel.</summary>
    Public Sub Choose(ByVal d As FileDialog, ByVal file As String)
        d.InitialDirectory = IO.Path.GetDirectoryName(file)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim box = CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(d), ComboBox)
                               If box.FindForm() Is Nothing OrElse Not box.FindForm().Visible Then Exit Sub
                               t.Stop()
                               If file Is Nothing Then CType(GetType(FileDialog).GetField("cancelButton", Hidden).GetValue(d), Button).PerformClick() : Exit Sub
                               box.Text = file
                               CType(GetType(FileDialog).GetField("mwfFileView", Hidden).GetValue(d), ListView).SelectedItems.Clear()
                               CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(d), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    Private Sub Reply(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            Dim isBox = f.GetType().Name = "MessageBoxForm" OrElse (f.GetType() Is GetType(Form) AndAlso f.Modal)
            If Not isBox Then Continue For
            Dim buttons = f.Controls.OfType(Of Button)().ToList()
            Dim box = f.Controls.OfType(Of TextBox)().FirstOrDefault()
            Seen.Add(f.Text & ": " & String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text)) & If(f.GetType().Name = "MessageBoxForm", MessageText(f), ""))
            Dim a As String = If(answers.Count > 0, answers.Dequeue(), Nothing)
            Dim press = buttons.First()
            If box IsNot Nothing Then
                If a IsNot Nothing Then box.Text = a
                press = buttons.First(Function(b) b.Text = If(a Is Nothing, "Cancel", "OK"))
            ElseIf a IsNot Nothing Then
                press = buttons.First(Function(b) b.Text = a)
            End If
            press.PerformClick()
        Next
    End Sub

    Private Function MessageText(ByVal f As Form) As String
        Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fi Is Nothing, "", CStr(fi.GetValue(f)))
    End Function
End Module
