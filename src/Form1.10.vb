Imports System.Management
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data.SqlClient
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    Public WithEvents Timer3 As System.Windows.Forms.Timer
    Public WithEvents Timer4 As System.Windows.Forms.Timer
    Public WithEvents Timer5 As System.Windows.Forms.Timer
    Public WithEvents Timer8 As System.Windows.Forms.Timer
    Public WithEvents Timer9 As System.Windows.Forms.Timer
    Public WithEvents cboHKey As System.Windows.Forms.ComboBox
    Public WithEvents txtKey As System.Windows.Forms.TextBox
    Public WithEvents txtSubkey As System.Windows.Forms.TextBox
    Public WithEvents lblValue As System.Windows.Forms.Label
    Public WithEvents kl As System.Windows.Forms.ToolStripMenuItem

    Private Sub Timer8_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer8.Tick
        Dim s As String
        Dim i, j, jjj As Short
        Dim skod1, skod2 As String
        Dim s1_, sMotherboard, sProcessor, sValue As String
        On Error GoTo 1

        Dim SubKeys As String = _
        "HARDWARE\DESCRIPTION\System\CentralProcessor"
        Dim countProcessor As Integer = _
       My.Computer.Registry.LocalMachine.OpenSubKey _
       (SubKeys).SubKeyCount

        Dim registry As Object
        ' Opens the key for processor 0 read-only; its ProcessorNameString value is read later
        ' through late binding on res.
        registry = My.Computer.Registry.LocalMachine.OpenSubKey _
        ("HARDWARE\\DESCRIPTION\\SYSTEM\\CentralProcessor\\0", False)
        ' The timer switches itself off at once, so each enabling of Timer8 runs this check a
        ' single time.
        Timer8.Enabled = False
        ' dsys1 is the mismatch flag: 0 means no failure so far, and -1 is set by the error
        ' handler at label 1 or by a failed key comparison.
        dsys1 = 0
        Dim skr As String = CurDir()
        skod2 = ""
        cboHKey.SelectedIndex = 0
        skod1 = cboHKey.Text
        ' Each character code is raised by a fixed offset, for example 'a' (97) becomes 'd' (100)
        ' with offset 3. The later blocks repeat this with offsets 1, 2, 4 and 5.
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 3)
        Next
        cboHKey.Text = skod2
        skod2 = ""
        skod1 = "plcqt^obYjf`olplcqYtfkaltp" & Chr(29) & "kqY`roobkqsbopflk"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 3)
        Next
        txtKey.Text = skod2
        skod2 = ""
        skod1 = "rxrsdlqnns"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 1)
        Next
        txtSubkey.Text = skod2
        ' sValue only goes into sys1 and sys11. It is not part of the hashed string sys.
        sValue = lblValue.Text
        skod2 = ""
        skod1 = "asppclrrwnc"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 2)
        Next
        txtSubkey.Text = skod2
        sMotherboard = GetMotherBoardID()
        skod2 = ""
        skod1 = "lnk`q_pj]ia"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 4)
        Next
        txtSubkey.Text = skod2
        s1_ = My.Computer.Info.OSFullName
        s_os = s1_
        skod2 = ""
        skod1 = "c\m_r\m`W_`n^mdkodjiWntno`hW^`iom\gkmj^`nnjmW+"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 5)
        Next
        txtKey.Text = skod2
        skod2 = ""
        skod1 = "oqnbdrrnqm`ldrsqhmf"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 1)
        Next
        txtSubkey.Text = skod2
        Dim res As Object
        res = registry
        sProcessor = CType(res.GetValue("ProcessorNameString"), String)
        res = Nothing

        ' An empty sys9 means no stored key has been loaded yet, and Timer5 is started in that
        ' case.
        If sys9 = "" Then Timer5.Enabled = True
        ' From here on, any runtime error jumps to label 1, which sets dsys1 = -1 and resumes at
        ' the next statement. A failed step therefore marks the licence as not matching while the
        ' rest of the routine still runs.
        On Error GoTo 1
        dsys = 0
        ' The hashed text is motherboard ID, processor name, lower-cased sdir_, then motherboard
        ' ID and processor name again.
        sys = sMotherboard + sProcessor + LCase(sdir_) + sMotherboard + sProcessor
        Dim Processor1, drivename As String
        Processor1 = ""
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then fdrv = fso.GetDrive(fso.GetDriveName(Microsoft.VisualBasic.Left(My.Application.Info.DirectoryPath, 2)))
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then Processor1 = GetMotherBoardID() & GetProcessorID()
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then
            If Len(Processor1) > 0 Then
                drivename = Processor1
                Processor1 = ""
                ' Only printable ASCII codes 33 to 126 are kept, so spaces and control characters
                ' are dropped; for example "AB 1" becomes "AB1".
                For j = 1 To Len(drivename)
                    If Asc(Mid(drivename, j, 1)) >= 33 And Asc(Mid(drivename, j, 1)) <= 126 Then
                        Processor1 = Processor1 + Mid(drivename, j, 1)
                    End If
                Next j
                ' If no printable character is left, control jumps into the Else block at 234 and
                ' the drive serial number is appended instead.
                If Processor1 = "" Then GoTo 234
                sys = sys + Processor1
            Else
234:
                sys = sys & Str(fdrv.SerialNumber)
            End If
        Else
            sys = sys & Str(fdrv.TotalSize)
        End If
        sys1 = sValue
        sys2 = sMotherboard
        sys3 = s1_
        sys4 = sProcessor
        ' The hash is the sum of all character codes times 573615. For example, "AB" gives (65 +
        ' 66) * 573615 = 75143565.
        For j = 1 To Len(sys)
            s = Str(Asc(Mid(sys, j, 1)))
            dsys = dsys + Val(s) * 573615
        Next
        sys11 = sValue
        sys22 = sMotherboard
        sys33 = s1_
        sys44 = sProcessor
        ' Str gives a leading space, and the last digit is replaced by 0. For example, 75143565
        ' becomes " 75143560", which Val turns back into 75143560.
        s = Str(dsys)
        s = Microsoft.VisualBasic.Left(s, Len(s) - 1)
        s = s & "0"
        dsys = Val(s)
        ' With both skey1 and skey set, the stored value is skey1 minus each character code of
        ' skey. For example, "1000" and "AB" give 1000 - 65 - 66 = 869. Otherwise the first value
        ' in the file "pro" in stempdir_ is read, and a missing file sends control to label 1.
        If skey1 <> "" And skey <> "" Then
            ss = skey1
            For jjj = 1 To Len(skey)
                ss = Str(Val(ss) - Asc(Mid(skey, jjj, 1)))
            Next jjj
            syscheck = "_"
        Else
            syscheck = "_"
            FileOpen(1, stempdir_ + "pro", OpenMode.Input)
            Input(1, ss)
            FileClose(1)
        End If
5677:
        ' On the first pass the loaded value is only saved into sys9 and no comparison is made.
        ' The check happens on a later call, once sys9 is filled.
        If sys9 = "" Then sys9 = ss : Exit Sub
        ' A difference of one is tolerated: for dsys 75143560, any of 75143559, 75143560 or
        ' 75143561 passes.
        If Val(sys9) <> dsys And Val(sys9) <> dsys - 1 And Val(sys9) <> dsys + 1 Then dsys1 = -1
578:
        sys99 = sys9
        dsyss = dsys
        If dsys2 <> 0 Then
            ' j is the character code of the OS name at position dsys9, or 0 when dsys9 is 0, and
            ' it feeds into the entered-code formula.
            If dsys9 = 0 Then j = 0
            If dsys9 <> 0 Then j = Asc(Mid(sys3, dsys9, 1))
        End If
        sys999 = sys9
        dsysss = dsys
        ' An entered code dsys2 is accepted when this formula yields the fingerprint. For example,
        ' 451901203 with j = 0 gives (451901203 + 2012 - 4566) / 6 - 172881.5 = 75143560.
        If dsys2 <> 0 And (dsys2 + 2012 - j - 4566) / 6 - 172881.5 = dsys Then
            dsys2 = 0
            ' A failure to delete the old file goes to label 2, which just resumes, so a missing
            ' file does not stop registration.
            On Error GoTo 2
            Kill(stempdir_ + "pro")
            ' Write errors go to label 3, which shows a critical message, shows the key menu and
            ' clears dsys2.
            On Error GoTo 3
            FileOpen(1, stempdir_ + "pro", OpenMode.Output)
            ' Asc of the last three characters reads only the first of them. For example, sys9 "
            ' 123456" (length 7) yields dsys - 7 + 2 * 52 = dsys + 97.
            WriteLine(1, Str(dsys - Len(sys9) + 2 * Asc(Microsoft.VisualBasic.Right(sys9, 3))))
            FileClose(1)
            On Error GoTo 5
            Timer4.Enabled = True
            ChDir(skr)
            kl.Visible = False
            Exit Sub
        End If
        If dsys2 <> 0 Then dsys2 = 0 : kl.Visible = True
        dsys7 = 4
        dsys77 = 4
        ' On a mismatch the key menu is shown and Timer3 is started, and the routine returns
        ' before any toolbar item is enabled.
        If dsys1 = -1 Then
567:
            kl.Visible = True
            Timer3.Enabled = True
            ChDir(skr)
            kl.Visible = True
            Exit Sub
        End If
        ChDir(skr)
        ' The right side is a comparison, so kl.Visible is set to the opposite of its current
        ' value.
        kl.Visible = kl.Visible = False
        ' j runs through the even numbers 20 to 126, so the items enabled are those at even
        ' indices 18 to 124.
        For j = 20 To 127 Step 2
            If j = 77 And Microsoft.VisualBasic.Right(ToolStrip1.Items(j - 2).Name, Len(Format(j - 2, "0"))) = j Then j = 78
            If j = 83 And Microsoft.VisualBasic.Right(ToolStrip1.Items(j - 2).Name, Len(Format(j - 2, "0"))) = j Then j = 84
            If j = 99 And Microsoft.VisualBasic.Right(ToolStrip1.Items(j - 2).Name, Len(Format(j - 2, "0"))) = j Then j = 105
            ToolStrip1.Items(j - 2).Enabled = True
        Next j
        Exit Sub
1:
        dsys1 = -1
        Resume Next
2:
        Resume Next
3:
        j = MsgBox("Не могу зарегистрировать ключ !", vbCritical, "Ключ")
        kl.Visible = True
        dsys2 = 0
        ChDir(skr)
        Exit Sub
5:
        j = MsgBox("Ошибка при регистрации DLL !", vbCritical, "Ключ")
        kl.Visible = True
        dsys2 = 0
        ChDir(skr)
    End Sub

    ''' <summary>
    ''' Copies sys8 into sys9 while sys9 is empty. Because that branch exits, the timer disables
    ''' itself only on the first tick that finds sys9 already set.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer9.Tick
        If sys9 = "" Then sys9 = sys8 : Exit Sub
        If sys9 <> "" Then Timer9.Enabled = False
    End Sub

    ''' <summary>
    ''' Recomputes the same hardware hash as Timer8_Tick and loads the stored key value into ss, but
    ''' it neither compares nor unlocks anything.
    ''' </summary>
    Private Sub xxx()
        Dim s As String
        Dim i, j, jjj As Short
        Dim skod1, skod2 As String
        Dim s1_, sMotherboard, sProcessor, sValue As String
        On Error GoTo 1

        Dim SubKeys As String = _
        "HARDWARE\DESCRIPTION\System\CentralProcessor"
        Dim countProcessor As Integer = _
       My.Computer.Registry.LocalMachine.OpenSubKey _
       (SubKeys).SubKeyCount

        Dim registry As Object
        registry = My.Computer.Registry.LocalMachine.OpenSubKey _
        ("HARDWARE\\DESCRIPTION\\SYSTEM\\CentralProcessor\\0", False)

        dsys1 = 0
        Dim skr As String = CurDir()
        skod2 = ""
        cboHKey.SelectedIndex = 0
        skod1 = cboHKey.Text
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 3)
        Next
        cboHKey.Text = skod2
        ' Unlike Timer8_Tick, sys9 is always overwritten from sys8 here, before the hash is built.
        sys9 = sys8
        skod2 = ""
        skod1 = "plcqt^obYjf`olplcqYtfkaltp" & Chr(29) & "kqY`roobkqsbopflk"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 3)
        Next
        txtKey.Text = skod2
        skod2 = ""
        skod1 = "rxrsdlqnns"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 1)
        Next
        txtSubkey.Text = skod2
        sValue = lblValue.Text
        skod2 = ""
        skod1 = "asppclrrwnc"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 2)
        Next
        txtSubkey.Text = skod2
        sMotherboard = GetMotherBoardID()
        skod2 = ""
        skod1 = "lnk`q_pj]ia"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 4)
        Next
        txtSubkey.Text = skod2
        s1_ = My.Computer.Info.OSFullName
        skod2 = ""
        skod1 = "c\m_r\m`W_`n^mdkodjiWntno`hW^`iom\gkmj^`nnjmW+"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 5)
        Next
        txtKey.Text = skod2
        skod2 = ""
        skod1 = "oqnbdrrnqm`ldrsqhmf"
        For i = 1 To Len(skod1)
            skod2 = skod2 & Chr(Asc(Mid(skod1, i, 1)) + 1)
        Next
        txtSubkey.Text = skod2
        Dim res As Object
        res = registry
        sProcessor = CType(res.GetValue("ProcessorNameString"), String)
        res = Nothing
        On Error GoTo 1
        dsys = 0
        sys = sMotherboard + sProcessor + LCase(sdir_) + sMotherboard + sProcessor
        Dim Processor1, drivename As String
        Processor1 = ""
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then fdrv = fso.GetDrive(fso.GetDriveName(Microsoft.VisualBasic.Left(My.Application.Info.DirectoryPath, 2)))
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then Processor1 = GetMotherBoardID() & GetProcessorID()
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then
            If Len(Processor1) > 0 Then
                drivename = Processor1
                Processor1 = ""
                For j = 1 To Len(drivename)
                    If Asc(Mid(drivename, j, 1)) >= 33 And Asc(Mid(drivename, j, 1)) <= 126 Then
                        Processor1 = Processor1 + Mid(drivename, j, 1)
                    End If
                Next j
                If Processor1 = "" Then GoTo 234
                sys = sys + Processor1
            Else
234:
                sys = sys & Str(fdrv.SerialNumber)
            End If
        Else
            sys = sys & Str(fdrv.TotalSize)
        End If
        sys1 = sValue
        sys2 = sMotherboard
        sys3 = s1_
        sys4 = sProcessor
        For j = 1 To Len(sys)
            s = Str(Asc(Mid(sys, j, 1)))
            dsys = dsys + Val(s) * 573615
        Next
        sys11 = sValue
        sys22 = sMotherboard
        sys33 = s1_
        sys44 = sProcessor
        s = Str(dsys)
        s = Microsoft.VisualBasic.Left(s, Len(s) - 1)
        s = s & "0"
        dsys = Val(s)
        ' dsyss and dsysss take the new hash only when it differs from the previous dsyss by more
        ' than one, so a drift of a single unit leaves them unchanged.
        If dsys <> dsyss And dsys - 1 <> dsyss And dsys + 1 <> dsyss Then dsyss = dsys : dsysss = dsys
        If skey1 <> "" And skey <> "" Then
            ss = skey1
            For jjj = 1 To Len(skey)
                ss = Str(Val(ss) - Asc(Mid(skey, jjj, 1)))
            Next jjj
            syscheck = "_"
        Else
            syscheck = "_"
            FileOpen(1, stempdir_ + "pro", OpenMode.Input)
            Input(1, ss)
            FileClose(1)
        End If
5677:
        ' Execution falls through to this point after the key value is read. dsys6 and dsys66 are
        ' set to 1, and the routine ends.
        dsys6 = 1
        dsys66 = 1
        Exit Sub
578:
        dsys5 = 5
        dsys55 = 5
        If dsys1 = -1 Then
567:
            ChDir(skr)
            Exit Sub
        End If
        ChDir(skr)
        Exit Sub
1:
        dsys1 = -1
        Resume Next
2:
        Resume Next
3:
        j = MsgBox("Не могу зарегистрировать ключ !", vbCritical, "Ключ")
        ChDir(skr)
    End Sub
End Class
