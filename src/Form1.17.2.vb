' Builds and runs a menu of backup copies of the current file, plus a setting for how many copies
' to keep. Opening the backup menu fills ten fixed items from files that share sf's path but have
' the extensions .sp0 to .sp9. Clicking an item reads the path back out of its text and asks for
' confirmation. It then passes the path through s_sf to of1_Click and clears sf and s_sf
' afterwards. The count dialog accepts a whole number from 1 to 9, stores it in the rezrv label
' and irezerv, and writes the label to a text file under stempdir_common.
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles
Imports AxWMPLib

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' VBFixedArray(255) gives Extents bounds 0 to 255, which is 256 entries. A default instance
    ''' still has Extents as Nothing until Initialize runs.
    ''' </summary>
    Private Structure VOLUME_DISK_EXTENTS
        Dim NumberOfDiskExtents As Integer
        Dim Padding_Renamed As Integer
        <VBFixedArray(255)> Dim Extents() As DISK_EXTENT

        ''' <summary>
        ''' Call this before touching Extents. ReDim allocates the 256 elements that the
        ''' VBFixedArray attribute declares.
        ''' </summary>
        Public Sub Initialize()
            ReDim Extents(255)
        End Sub
    End Structure
    ''' <summary>
    ''' The two 32-bit fields before the offsets place the 64-bit values at 8-byte boundaries in
    ''' sequential layout.
    ''' </summary>
    Private Structure DISK_EXTENT
        Dim DiskNumber As Integer
        Dim Padding_Renamed As Integer
        Dim StartingOffset As LARGE_INTEGER
        Dim ExtentLength As LARGE_INTEGER
    End Structure
    ''' <summary>
    ''' Holds a 64-bit value as two 32-bit halves. The value is highpart times 2^32 plus lowpart
    ''' read as unsigned, so a lowpart of -1 means 4294967295 in the low half.
    ''' </summary>
    Private Structure LARGE_INTEGER
        Dim lowpart As Integer
        Dim highpart As Integer
    End Structure
    Private Structure STORAGE_PROPERTY_QUERY
        Dim PropertyId As Integer
        Dim QueryType As Integer
        <VBFixedArray(3)> Dim Dat() As Byte

        ''' <summary>
        ''' ReDim Dat(3) yields four bytes (indexes 0 to 3), matching the VBFixedArray(3) bound.
        ''' Call this before Dat is used.
        ''' </summary>
        Public Sub Initialize()
            ReDim Dat(3)
        End Sub
    End Structure
    Private Structure STORAGE_DESCRIPTOR_HEADER
        Dim Version As Integer
        Dim Size_Renamed As Integer
    End Structure
    ''' <summary>
    ''' The four Offset fields are byte positions inside the buffer that holds this descriptor, not
    ''' pointers. The strings they point to follow the fixed fields in that same buffer.
    ''' </summary>
    Private Structure STORAGE_DEVICE_DESCRIPTOR
        Dim desc As STORAGE_DESCRIPTOR_HEADER
        Dim DeviceType As Byte
        Dim DeviceTypeModifier As Byte
        Dim RemovableMedia As Byte
        Dim CommandQueueing As Byte
        Dim VendorIdOffset As Integer
        Dim ProductIdOffset As Integer
        Dim ProductRevOffset As Integer
        Dim SerialNumberOffset As Integer
        Dim BusType As Integer
        Dim RawPropertiesLength As Integer
    End Structure
	''' <summary>
	''' Rebuilds the ten backup items on every opening, so the list always reflects the files on
	''' disk at that moment.
	''' </summary>
	Private Sub m_save_rezerv_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim msf As String
		' Every item is reset to empty and disabled first, so entries left over from an earlier
		' file or a deleted copy do not survive.
		m_save_r0.Text = "Пусто"
		m_save_r1.Text = "Пусто"
		m_save_r2.Text = "Пусто"
		m_save_r3.Text = "Пусто"
		m_save_r4.Text = "Пусто"
		m_save_r5.Text = "Пусто"
		m_save_r6.Text = "Пусто"
		m_save_r7.Text = "Пусто"
		m_save_r8.Text = "Пусто"
		m_save_r9.Text = "Пусто"
		m_save_r0.Enabled = False
		m_save_r1.Enabled = False
		m_save_r2.Enabled = False
		m_save_r3.Enabled = False
		m_save_r4.Enabled = False
		m_save_r5.Enabled = False
		m_save_r6.Enabled = False
		m_save_r7.Enabled = False
		m_save_r8.Enabled = False
		m_save_r9.Enabled = False
		' With no current file, all ten items stay disabled and show the empty label.
		If sf = "" Then
		Else
			' The last four characters of sf are replaced with the backup extension. For example,
			' sf = "D:\work\job.abc" gives "D:\work\job.sp0". The same rule produces .sp1 to .sp9
			' below.
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp0") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp0"
				' The item text becomes "[write time] full path". The click handlers depend on the
				' first "] " in this text to recover the path.
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r0.Text = msf
				m_save_r0.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp1") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp1"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r1.Text = msf
				m_save_r1.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp2") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp2"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r2.Text = msf
				m_save_r2.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp3") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp3"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r3.Text = msf
				m_save_r3.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp4") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp4"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r4.Text = msf
				m_save_r4.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp5") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp5"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r5.Text = msf
				m_save_r5.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp6") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp6"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r6.Text = msf
				m_save_r6.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp7") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp7"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r7.Text = msf
				m_save_r7.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp8") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp8"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r8.Text = msf
				m_save_r8.Enabled = True
			Else
			End If
			If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp9") Then
				msf = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp9"
				msf = "[" & File.GetLastWriteTime(msf) & "] " & msf
				m_save_r9.Text = msf
				m_save_r9.Enabled = True
			Else
			End If
		End If
	End Sub
    'sys9-некоторые проги используют sys9 - диск. где стоят постоянные конб установки, сейчас - это sys8. но может не быть sys9, а глюки - не хочу(№%!...)
	Private Sub m_save_r0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Everything after the first "] " is taken as the path. For the text "[T] C:\a.sp1", Len
		' is 12 and InStr returns 3, so 12 - 3 - 1 = 8 and Right yields "C:\a.sp1".
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r0.Text, Len(m_save_r0.Text) - InStr(m_save_r0.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		' MsgBox returns 7 for No, so declining leaves sf and s_sf untouched.
		If msf = 7 Then Exit Sub
		s_sf = sr0
		' s_sf must be set before this call, because it is the only way the chosen backup path
		' reaches of1_Click.
		Call of1_Click(of1, New System.EventArgs())
        ' Clearing sf afterwards means the next opening of the backup menu shows every item as
        ' empty until sf is set again.
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r1.Text, Len(m_save_r1.Text) - InStr(m_save_r1.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r2.Text, Len(m_save_r2.Text) - InStr(m_save_r2.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r3.Text, Len(m_save_r3.Text) - InStr(m_save_r3.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r4.Text, Len(m_save_r4.Text) - InStr(m_save_r4.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r5.Text, Len(m_save_r5.Text) - InStr(m_save_r5.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r6.Text, Len(m_save_r6.Text) - InStr(m_save_r6.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r7.Text, Len(m_save_r7.Text) - InStr(m_save_r7.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	Private Sub m_save_r8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r8.Text, Len(m_save_r8.Text) - InStr(m_save_r8.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
	''' <summary>
	''' This is the last of ten identical handlers. Adding a slot takes a new menu item, a handler
	''' like this one, and a matching block in m_save_rezerv_DropDownOpening.
	''' </summary>
	Private Sub m_save_r9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim sr0 As String
		Dim msf As Short
		sr0 = Microsoft.VisualBasic.Right(m_save_r9.Text, Len(m_save_r9.Text) - InStr(m_save_r9.Text, "] ") - 1)
		msf = MsgBox("Загрузить резервную копию " & sr0 & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
		If msf = 7 Then Exit Sub
		s_sf = sr0
		Call of1_Click(of1, New System.EventArgs())
        sf = ""
		s_sf = ""
	End Sub
    ''' <summary>
    ''' Asks for the backup count. Valid input updates the label, irezerv and the settings file.
    ''' Input of 0 or less only resets the label text, and input above 9 changes nothing.
    ''' </summary>
    Private Sub rezrv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_t As String
        s_t = InputBox("Задайте количество резервных копирований (не менее 1)." & " Перед сохранением текущего файла он будет копироваться в файл с расширениями от sp1 до sp9." & _
    " В файле с расширением sv0 всегда хранится копия результатов работы за прошедший период.", "Резервное копирование")
        ' Val reads the leading number and Format rounds it to a whole number. "3.6" becomes "4",
        ' while "abc" or an empty reply becomes "0".
        s_t = Format(Val(s_t), "0")
        If Val(s_t) <= 0 Or Val(s_t) > 9 Then
            ' Here the label is set back to 1, but irezerv keeps its old value and no file is
            ' written. A value such as 12 exits with no change at all.
            If Val(s_t) <= 0 Then rezrv.Text = "1 - количество резервных копирований при сохранении файлов со спецификацией (*.sp#)"
            Exit Sub
        End If
        sys9 = sys8
        rezrv.Text = s_t & " - количество резервных копирований при сохранении файлов со спецификацией (*.sp#)"
        ' Val reads the leading digit of the label, so irezerv gets the same count. The label
        ' therefore serves as both display and source of the number.
        irezerv = Val(rezrv.Text)
        ' The error trap covers only FileOpen. After On Error GoTo 0, a failure in WriteLine or
        ' FileClose is not sent to lerr. File number 11 must not be open elsewhere when this runs.
        On Error GoTo lerr : FileOpen(11, stempdir_common & "sp_copy_rezerv.txt", OpenMode.Output) : On Error GoTo 0
        ' WriteLine stores the whole label as a quoted string, so a reader must take the count
        ' from the start of that text.
        WriteLine(11, rezrv.Text)
        FileClose(11)
        Exit Sub
' Reached only when FileOpen fails. irezerv and the label are already updated at that point, so
' the new count is used for this session but is not saved.
lerr:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Ошибка")
    End Sub
    Private Sub m_save_rezerv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
