Imports System
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports System.Management
Imports System.Data.OleDb

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub m_save_rezerv_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_rezerv.DropDownOpening
        ' All ten slots are reset each time the submenu opens, so entries left over from an
        ' earlier file or a deleted backup never remain clickable.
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
        ' With no open file, the slots stay empty and disabled, and no path arithmetic runs.
        If sf = "" Then Exit Sub
        Dim p As String

        ' The last four characters of sf are replaced, so a three-letter extension is assumed. For
        ' example, "C:\w\a.spc" becomes "C:\w\a.sp0". A non-empty sf shorter than four characters
        ' gives Left a negative length and raises an exception.
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp0") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp0"
            ' The "[time] " prefix is the format that the click handlers strip to get the path
            ' back. The time is formatted with the current culture's date settings.
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r0.Text = p
            m_save_r0.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp1") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp1"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r1.Text = p
            m_save_r1.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp2") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp2"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r2.Text = p
            m_save_r2.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp3") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp3"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r3.Text = p
            m_save_r3.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp4") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp4"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r4.Text = p
            m_save_r4.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp5") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp5"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r5.Text = p
            m_save_r5.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp6") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp6"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r6.Text = p
            m_save_r6.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp7") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp7"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r7.Text = p
            m_save_r7.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp8") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp8"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r8.Text = p
            m_save_r8.Enabled = True
        End If
        If File.Exists(Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp9") = True Then
            p = Microsoft.VisualBasic.Left(sf, Len(sf) - 4) & ".sp9"
            p = "[" & File.GetLastWriteTime(p) & "] " & p
            m_save_r9.Text = p
            m_save_r9.Enabled = True
        End If

    End Sub

    Private Sub m_save_r0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r0.Click
        Dim otvet As Short, p As String
        ' Keeps everything after the first "] ". For example, "[T] C:\a.sp1" has length 12 and "]
        ' " at position 3, so Right takes 12-3-1 = 8 characters, which gives "C:\a.sp1".
        p = VB.Right(m_save_r0.Text, Len(m_save_r0.Text) - InStr(m_save_r0.Text, "] ") - 1)
        ' A Yes/No box can only return Yes or No, so any result other than vbNo goes on to load
        ' the file.
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        ' s_sf holds the chosen path only while of1_Click runs; both fields are cleared right
        ' after it returns.
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        ' Clearing sf means the next time the submenu opens it shows all slots empty, until sf is
        ' set again.
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r1.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r1.Text, Len(m_save_r1.Text) - InStr(m_save_r1.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r2.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r2.Text, Len(m_save_r2.Text) - InStr(m_save_r2.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r3.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r3.Text, Len(m_save_r3.Text) - InStr(m_save_r3.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r4.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r4.Text, Len(m_save_r4.Text) - InStr(m_save_r4.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r5.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r5.Text, Len(m_save_r5.Text) - InStr(m_save_r5.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r6.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r6.Text, Len(m_save_r6.Text) - InStr(m_save_r6.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r7.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r7.Text, Len(m_save_r7.Text) - InStr(m_save_r7.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r8.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r8.Text, Len(m_save_r8.Text) - InStr(m_save_r8.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub m_save_r9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_r9.Click
        Dim otvet As Short, p As String
        p = VB.Right(m_save_r9.Text, Len(m_save_r9.Text) - InStr(m_save_r9.Text, "] ") - 1)
        otvet = MsgBox("Загрузить резервную копию " & p & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Резервное копирование")
        If otvet = vbNo Then Exit Sub
        s_sf = p
        of1_Click(of1, New System.EventArgs())
        sf = ""
        s_sf = ""
    End Sub
    Private Sub rezrv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rezrv.Click
        Dim din As String

        din = InputBox("Задайте количество резервных копирований (не менее 1). Перед сохранением текущего файла он будет копироваться в файл с расширениями от sp1 до sp9. В файле с расширением sv0 всегда хранится копия результатов работы за прошедший период.", "Резервное копирование", "")
        ' A cancelled entry changes nothing. Val reads the leading number, and Format rounds it to
        ' a whole number. For example, "3.6" becomes "4", and "abc" becomes "0".
        If din = "" Then Exit Sub
        din = Format(Val(din), "0")
        ' Out-of-range entries save nothing. A value of 0 or less only resets the caption to show
        ' 1, while a value such as 12 leaves the caption unchanged. In both cases irezerv keeps
        ' its old value.
        If Val(din) <= 0 Or Val(din) > 9 Then
            If Val(din) <= 0 Then rezrv.Text = "1 - количество резервных копирований при сохранении файлов со спецификацией (*.sp#)"
            Exit Sub
        End If
        sys9 = sys8
        rezrv.Text = din & " - количество резервных копирований при сохранении файлов со спецификацией (*.sp#)"
        ' Val reads the leading digits of the caption: "4 - ..." gives 4, because the dash stops
        ' the parse.
        irezerv = Val(rezrv.Text)
        On Error GoTo 1
        ' The file name is appended directly, so stempdir_common must already end with a path
        ' separator. Output mode replaces any earlier contents.
        FileOpen(11, stempdir_common & "sp_copy_rezerv.txt", OpenMode.Output)
        ' WriteLine writes the caption as a quoted string, so a reader of this file gets it back
        ' with Input rather than LineInput.
        WriteLine(11, rezrv.Text)
        FileClose(11)
        Exit Sub
1:      MsgBox(Err.Description, , "Ошибка")
    End Sub

    ''' <summary>
    ''' The submenu is filled in DropDownOpening; clicking the parent item does nothing itself.
    ''' </summary>
    Private Sub m_save_rezerv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_save_rezerv.Click
    End Sub
    ''' <summary>
    ''' Gives the Version and Size fields that begin every storage descriptor returned by a storage
    ''' property query.
    ''' </summary>
    Private Structure STORAGE_DESCRIPTOR_HEADER
        Dim Version As Integer
        Dim Size_Renamed As Integer
    End Structure
    ''' <summary>
    ''' The offset fields count bytes from the start of the returned buffer to text for the vendor,
    ''' product, revision and serial number. The text follows this fixed part in the same buffer.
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
    Private Structure STORAGE_PROPERTY_QUERY
        'форма.декабрь.2011 //High-level structure.
        Dim PropertyId As Integer
        Dim QueryType As Integer
        ''' <summary>
        ''' VBFixedArray(3) is an upper bound, so the array holds four bytes, indices 0 to 3.
        ''' </summary>
        <VBFixedArray(3)> Dim Dat() As Byte
        ''' <summary>
        ''' A new instance of the structure has Dat set to Nothing, so this must be called before
        ''' Dat is used or marshalled.
        ''' </summary>
        Public Sub Initialize()
            ReDim Dat(3)
        End Sub
    End Structure
    ''' <summary>
    ''' A 64-bit value split into two 32-bit halves. The full value is highpart × 2^32 plus lowpart
    ''' read as unsigned; for example, highpart 1 and lowpart 0 give 4294967296.
    ''' </summary>
    Private Structure LARGE_INTEGER
        'форма.декабрь.2011 //Element of HL structure.
        Dim lowpart As Integer
        Dim highpart As Integer
    End Structure

    Private Structure DISK_EXTENT
        'форма.декабрь.2011 //Element of HL structure.
        Dim DiskNumber As Integer
        Dim Padding_Renamed As Integer
        ' //Required to word-align following element.
        Dim StartingOffset As LARGE_INTEGER
        Dim ExtentLength As LARGE_INTEGER
    End Structure
    Private Structure VOLUME_DISK_EXTENTS
        'форма.декабрь.2011 //High-level structure.
        Dim NumberOfDiskExtents As Integer
        Dim Padding_Renamed As Integer
        ' //Required to word-align following element.
        <VBFixedArray(255)> Dim Extents() As DISK_EXTENT
        ''' <summary>
        ''' Extents is Nothing until this runs, so call it before the structure is used as a buffer.
        ''' </summary>
        Public Sub Initialize()
            ReDim Extents(255)
        End Sub
    End Structure
End Class
