' Builds a number from the machine's hardware and compares it with a stored key value to decide
' whether the program unlocks its toolbar. Timer8_Tick does this in several steps: it reads the
' processor and motherboard IDs and a disk or processor identifier, and sums the character codes
' into dsys. It then reads the stored value ss, either from the file "pro" in stempdir_ or from
' skey1 and skey, and checks it against sys9 and dsys2. On success it enables ToolStrip items or
' rewrites "pro" and starts Timer4; on failure it shows kl and starts Timer3. Timer9_Tick fills
' sys9 from sys8, and xxx repeats the same computation without acting on the result.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
Private Sub Timer8_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer8.Tick
		Dim s, scurdir, sMID, sPID, sNameOS, sNameMOD, ssysinfo, sresin, sHWID As String
		Dim i As Short

		Dim p As Integer
		Dim vVal As Object
		p = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor", False).SubKeyCount
		vVal = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\\DESCRIPTION\\SYSTEM\\CentralProcessor\\0", False)
		
		' The timer switches itself off at once, so each enable of Timer8 runs the check only one
		' time.
		Timer8.Enabled = False
		dsys1 = 0
		scurdir = CurDir ()
		sresin = ""
		cboHKey.SelectedIndex = 0
		ssysinfo = cboHKey.Text
		' Each string below is shifted by a fixed offset per character (3, 1, 2, 4 or 5) before it
		' is shown. Later writes to the same text box replace earlier ones.
		For i = 1 To Len (ssysinfo)
			sresin = sresin & Chr (Asc (Mid (ssysinfo, i, 1)) + 3)
		Next 
		cboHKey.Text = sresin
		
		sresin = ""
		ssysinfo = "plcqt^obYjf`olplcqYtfkaltp" & Chr (&H1D) & "kqY`roobkqsbopflk"
		For i = 1 To Len (ssysinfo)
			sresin = sresin & Chr (Asc (Mid (ssysinfo, i, 1)) + 3)
		Next 
		txtKey.Text = sresin
		
		sresin = ""
		ssysinfo = "rxrsdlqnns"
		For i = 1 To Len (ssysinfo)
			sresin = sresin & Chr (Asc (Mid (ssysinfo, i, 1)) + 1)
		Next 
		txtSubkey.Text = sresin
		
		sPID = lblValue.Text
		sresin = ""
		ssysinfo = "asppclrrwnc"
		For i = 1 To Len (ssysinfo)
			sresin = sresin & Chr (Asc (Mid (ssysinfo, i, 1)) + 2)
		Next 
		txtSubkey.Text = sresin
		
		sMID = GetMotherBoardID()
		sresin = ""
		ssysinfo = "lnk`q_pj]ia"
		For i = 1 To Len (ssysinfo)
			sresin = sresin & Chr (Asc (Mid (ssysinfo, i, 1)) + 4)
		Next 
		txtSubkey.Text = sresin
		
		sNameOS = My.Computer.Info.OSFullName
		s_os = sNameOS
		sresin = ""
		ssysinfo = "c\m_r\m`W_`n^mdkodjiWntno`hW^`iom\gkmj^`nnjmW+"
		For i = 1 To Len (ssysinfo)
			sresin = sresin & Chr (Asc (Mid (ssysinfo, i, 1)) + 5)
		Next 
		txtKey.Text = sresin
		
		sresin = ""
		ssysinfo = "oqnbdrrnqm`ldrsqhmf"
		For i = 1 To Len (ssysinfo)
			sresin = sresin & Chr (Asc (Mid (ssysinfo, i, 1)) + 1)
		Next 
		txtSubkey.Text = sresin
		
		sNameMOD = vVal.GetValue("ProcessorNameString")
		
		vVal = Nothing
		
		If sys9 = "" Then Timer5.Enabled = True
		' Err_ only covers the statements from here on, so an error in the registry reads above
		' leaves the handler.
		On Error GoTo Err_
		dsys = 0
		' The parts are joined twice over. For example, sMID "AB", sNameMOD "CPU" and sdir_ "X"
		' give "ABCPUxABCPU".
		sys = sMID & sNameMOD & LCase (sdir_) & sMID & sNameMOD
		ssysinfo = ""
		' A second character of ":" means a drive-letter path such as "C:\App". Other paths, such
		' as "\\server\share", take the branch at 94 instead.
		If Mid (My.Application.Info.DirectoryPath, 2, 1) = ":" Then ssysinfo = GetMotherBoardID() & GetProcessorID()
		If Mid (My.Application.Info.DirectoryPath, 2, 1) = ":" Then
			If Len (ssysinfo) > 0 Then
				sHWID = ssysinfo
				ssysinfo = ""
				For i = 1 To Len (sHWID)
					' Keeps only printable ASCII from 33 to 126, so spaces and control characters
					' never reach the hash.
					If Asc (Mid (sHWID, i, 1)) >= 33 And Asc (Mid (sHWID, i, 1)) <= 126 Then ssysinfo = ssysinfo & Mid (sHWID, i, 1)
				Next 
				' If no printable character is left, control jumps into the Else branch and the
				' disk name is used instead.
				If ssysinfo = "" Then GoTo 234
				sys = sys & ssysinfo
			Else
234: 			getInfoWMI("Win32_LogicalDisk")
				sys = sys & sdisknam
			End If
		Else
			getInfoWMI("Win32_LogicalDisk")
			sys = sys & sdisksize
		End If
		
		sys1 = sPID
		sys2 = sMID
		sys3 = sNameOS
		sys4 = sNameMOD
		' Sums each character code times 573598. For example, "AB" gives (65+66)*573598 =
		' 75141338.
		For i = 1 To Len (sys)
			s = Str (Asc (Mid (sys, i, 1)))
			dsys = dsys + (Val (s) * 573598)
		Next 
		
		sys11 = sPID
		sys22 = sMID
		sys33 = sNameOS
		sys44 = sNameMOD
		
		' Str puts a leading space on the number, and dropping the last character then appending
		' "0" clears the last digit. For example, 75141338 becomes 75141330.
		s = Str (dsys)
		s = Strings.Left (s, Len (s) - 1)
		s = s & "0"
		dsys = Val (s)
		
		' Without both key fields, ss comes from the first item of the file "pro". Otherwise ss is
		' skey1 minus each character code of skey, so "1000" with "AB" gives 1000-65-66 = 869.
		If skey1 = "" Or skey = "" Then
			syscheck = "_"
			FileOpen (1, stempdir_ & "pro", OpenMode.Input)
			Input(1, ss)
			FileClose (1)
		Else
			ss = skey1
			For i = 1 To Len (skey)
				ss = Str (Val (ss) - Asc (Mid (skey, i, 1)))
			Next 
			syscheck = "_"
		End If
		
5677:
		' On the first run ss is only stored in sys9, and the handler leaves before any
		' comparison.
		If sys9 = "" Then sys9 = ss : Return 
		' A difference of up to 1 between the stored value and dsys is accepted. Anything larger
		' marks a mismatch through dsys1 = -1.
		If Val (sys9) <> dsys And Val (sys9) <> dsys - 1 And Val (sys9) <> dsys + 1 Then dsys1 = -1
578: 
		sys99 = sys9
        dsyss = dsys

        If dsys2 <> 0 Then
			If dsys9 = 0 Then i = 0
			' i is the character code of sys3 at position dsys9. When dsys9 is 0, i stays 0.
			If dsys9 <> 0 Then i = Asc (Mid (sys3, CInt (dsys9), 1))
		End If
		sys999 = sys9
		dsysss = dsys
		
		' The test holds when dsys2 = 6*dsys + 1039843 + i. For example, dsys 75141330 with i = 0
		' needs dsys2 451887823.
		If dsys2 <> 0 And (dsys2 + 2012 - i - 4566) / 6 - 172881.5 = dsys Then
			dsys2 = 0
			' A failed delete is ignored. Errors while writing go to Err_pc, and later errors go
			' to Err_reg.
			On Error GoTo Err_del
			Kill (stempdir_ & "pro")
			On Error GoTo Err_pc
			FileOpen (1, stempdir_ & "pro", OpenMode.Output)
			' Asc reads the first of the last three characters. For example, sys9 "12345" writes
			' dsys - 5 + 2*51.
			WriteLine (1, Str (dsys - Len (sys9) + 2 * Asc (Strings.Right (sys9, 3))))
			FileClose (1)
			On Error GoTo Err_reg
			Timer4.Enabled = True
			ChDir (scurdir)

            kl.Visible = False

            Return
		Else
			
			' A nonzero dsys2 that fails the formula is discarded, and kl is shown.
			If dsys2 <> 0 Then dsys2 = 0: kl.Visible = True
		End If
		
		dsys7 = 4
		dsys77 = 4
		' On a mismatch, Timer3 starts and kl stays visible.
		If dsys1 = -1 Then
567:
			kl.Visible = True
			Timer3.Enabled = True
			ChDir (scurdir)
			kl.Visible = True
            Return
        Else
            ChDir (scurdir)
            kl.Visible = Not kl.Visible
			
			' Enables the toolbar items at index i-2, that is every second item from 18 to 124.
			For i = 20 To 127 Step 2
				If i = 77 And CDbl (Microsoft.VisualBasic.Strings.Right(ToolStrip1.Items.Item(i - 2).Name, Len (Format (i - 2, "0")))) = i Then i = 78
				If i = 83 And CDbl (Microsoft.VisualBasic.Strings.Right(ToolStrip1.Items.Item(i - 2).Name, Len (Format (i - 2, "0")))) = i Then i = 84
				If i = 99 And CDbl (Microsoft.VisualBasic.Strings.Right(ToolStrip1.Items.Item(i - 2).Name, Len (Format (i - 2, "0")))) = i Then i = 105
				ToolStrip1.Items.Item(i - 2).Enabled = True
			Next 

            Return
        End If
Err_: 
1:
		' Any error under Err_ counts as a mismatch, and execution resumes at the next statement.
		dsys1 = -1
		Resume Next
Err_del: 
2:
		Resume Next
Err_pc: 
3:
		' Reports that the key could not be registered, resets dsys2 and restores the directory
		' saved at the start.
		i = MsgBox ("Не могу зарегистрировать ключ !", 16, "Ключ")
		kl.Visible = True
		dsys2 = 0
		ChDir (scurdir)
		Return 
Err_reg: 
5:
		' Reports a DLL registration error and performs the same reset as Err_pc.
		i = MsgBox ("Ошибка при регистрации DLL !", 16, "Ключ")
		kl.Visible = True
		dsys2 = 0
		ChDir (scurdir)
		Return 
		
    End Sub
Private Sub Timer9_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer9.Tick
		' Copies sys8 into sys9 on each tick until sys9 is non-empty, then stops the timer.
		If sys9 = "" Then
			sys9 = sys8
		ElseIf sys9 <> "" Then 
			Timer9.Enabled = False
		End If
	End Sub
	
    ''' <summary>
    ''' Repeats the fingerprint steps of Timer8_Tick, but first copies sys8 into sys9 and never
    ''' checks dsys2 or enables items.
    ''' </summary>
    Private Sub xxx()
        Dim s, scurdir, sMID, sPID, sNameOS, sNameMOD, ssysinfo, sresin, sHWID As String
        Dim i As Short

        Dim p As Integer
        Dim vVal As Object
        p = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor", False).SubKeyCount
        vVal = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\\DESCRIPTION\\SYSTEM\\CentralProcessor\\0", False)

        dsys1 = 0
        scurdir = CurDir()
        sresin = ""
        cboHKey.SelectedIndex = 0
        ssysinfo = cboHKey.Text
        For i = 1 To Len(ssysinfo)
            sresin = sresin & Chr(Asc(Mid(ssysinfo, i, 1)) + 3)
        Next
        cboHKey.Text = sresin
        sys9 = sys8
        sresin = ""
        ssysinfo = "plcqt^obYjf`olplcqYtfkaltp" & Chr(&H1D) & "kqY`roobkqsbopflk"
        For i = 1 To Len(ssysinfo)
            sresin = sresin & Chr(Asc(Mid(ssysinfo, i, 1)) + 3)
        Next
        txtKey.Text = sresin

        sresin = ""
        ssysinfo = "rxrsdlqnns"
        For i = 1 To Len(ssysinfo)
            sresin = sresin & Chr(Asc(Mid(ssysinfo, i, 1)) + 1)
        Next
        txtSubkey.Text = sresin
        sPID = lblValue.Text
        sresin = ""
        ssysinfo = "asppclrrwnc"
        For i = 1 To Len(ssysinfo)
            sresin = sresin & Chr(Asc(Mid(ssysinfo, i, 1)) + 2)
        Next
        txtSubkey.Text = sresin
        sMID = GetMotherBoardID()
        sresin = ""
        ssysinfo = "lnk`q_pj]ia"
        For i = 1 To Len(ssysinfo)
            sresin = sresin & Chr(Asc(Mid(ssysinfo, i, 1)) + 4)
        Next
        txtSubkey.Text = sresin
        sNameOS = My.Computer.Info.OSFullName
        sresin = ""
        ssysinfo = "c\m_r\m`W_`n^mdkodjiWntno`hW^`iom\gkmj^`nnjmW+"
        For i = 1 To Len(ssysinfo)
            sresin = sresin & Chr(Asc(Mid(ssysinfo, i, 1)) + 5)
        Next
        txtKey.Text = sresin
        sresin = ""
        ssysinfo = "oqnbdrrnqm`ldrsqhmf"
        For i = 1 To Len(ssysinfo)
            sresin = sresin & Chr(Asc(Mid(ssysinfo, i, 1)) + 1)
        Next
        txtSubkey.Text = sresin
        sNameMOD = vVal.GetValue("ProcessorNameString")
        vVal = Nothing
        On Error GoTo Err_
        dsys = 0
        sys = sMID & sNameMOD & LCase(sdir_) & sMID & sNameMOD
        ssysinfo = ""
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then ssysinfo = GetMotherBoardID() & GetProcessorID()
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then
            If Len(ssysinfo) > 0 Then
                sHWID = ssysinfo
                ssysinfo = ""
                For i = 1 To Len(sHWID)
                    If Asc(Mid(sHWID, i, 1)) >= 33 And Asc(Mid(sHWID, i, 1)) <= 126 Then ssysinfo = ssysinfo & Mid(sHWID, i, 1)
                Next
                If ssysinfo = "" Then GoTo 234
                sys = sys & ssysinfo
            Else
234:            getInfoWMI("Win32_LogicalDisk")
                sys = sys & sdisknam
            End If
        Else
            getInfoWMI("Win32_LogicalDisk")
            sys = sys & sdisksize
        End If
        sys1 = sPID
        sys2 = sMID
        sys3 = sNameOS
        sys4 = sNameMOD
        For i = 1 To Len(sys)
            s = Str(Asc(Mid(sys, i, 1)))
            dsys = dsys + (Val(s) * 573598)
        Next
        sys11 = sPID
        sys22 = sMID
        sys33 = sNameOS
        sys44 = sNameMOD
        s = Str(dsys)
        s = Strings.Left(s, Len(s) - 1)
        s = s & "0"
        dsys = Val(s)

        ' dsyss and dsysss follow the new dsys only when it moved by more than 1.
        If dsys <> dsyss And dsys - 1 <> dsyss And dsys + 1 <> dsyss Then
            dsyss = dsys
            dsysss = dsys
        End If
        If skey1 = "" Or skey = "" Then
            syscheck = "_"
            FileOpen(1, stempdir_ & "pro", OpenMode.Input)
            Input(1, ss)
            FileClose(1)
        Else
            ss = skey1
            For i = 1 To Len(skey)
                ss = Str(Val(ss) - Asc(Mid(skey, i, 1)))
            Next
            syscheck = "_"
        End If
5677:   dsys6 = 1
        dsys66 = 1
        Exit Sub
578:    dsys5 = 5
        dsys55 = 5
        If dsys1 = -1 Then
567:        ChDir(scurdir)
        Else
            ChDir(scurdir)
        End If
        Exit Sub
Err_:
1:      dsys1 = -1
        Resume Next
2:      Resume Next
3:      i = MsgBox("Не могу зарегистрировать ключ !", 16, "Ключ")
        ChDir(scurdir)

    End Sub
End Class
