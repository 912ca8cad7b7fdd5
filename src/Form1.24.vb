Imports System.Management
Imports System.Security.Principal

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "Ключ"
    ''' <summary>
    ''' Serial number of the motherboard (Win32_BaseBoard). Empty where the system's management
    ''' service answers nothing.
    ''' </summary>
    Private Function GetMotherBoardID() As String
        Return wmi_value("SELECT SerialNumber FROM Win32_BaseBoard", "SerialNumber")
    End Function

    ''' <summary>
    ''' Processor id (Win32_Processor). Empty where the system's management service answers nothing.
    ''' </summary>
    Private Function GetProcessorID() As String
        Return wmi_value("SELECT ProcessorId FROM Win32_Processor", "ProcessorId")
    End Function

    Private Function wmi_value(ByVal query As String, ByVal prop As String) As String
        Dim s As String = ""
        On Error GoTo m_err
        For Each mo As ManagementObject In New ManagementObjectSearcher(query).Get()
            If Not mo(prop) Is Nothing Then s = s & mo(prop).ToString()
        Next
        Return s
m_err:
        Return ""
    End Function

    ''' <summary>
    ''' True when the program runs under an administrator account; m_kl_ish writes "A" or "U" in
    ''' the key request.
    ''' </summary>
    Private Function IsAdministrator() As Boolean
        Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    ''' <summary>
    ''' The computer m_kl_ish asks for its domain (the "NET:" line of the key request).
    ''' </summary>
    Private Class NetworkInformation
        Public Shared ReadOnly Property LocalComputer As NetworkInformation
            Get
                Return New NetworkInformation()
            End Get
        End Property

        Public ReadOnly Property DomainName As String
            Get
                Return Global.System.Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties().DomainName
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reads the registry value named txtSubkey under the key txtKey of the root chosen in cboHKey
    ''' (in the order of its list) into lblValue; lblValue is empty when there is no such value.
    ''' </summary>
    Private Sub cmdGetValue_Click()
        Dim roots() As Microsoft.Win32.RegistryKey = {Microsoft.Win32.Registry.ClassesRoot, Microsoft.Win32.Registry.CurrentUser, Microsoft.Win32.Registry.LocalMachine, Microsoft.Win32.Registry.Users, Microsoft.Win32.Registry.CurrentConfig}
        On Error GoTo m_err
        lblValue.Text = CStr(roots(cboHKey.SelectedIndex).OpenSubKey(txtKey.Text).GetValue(txtSubkey.Text))
        Exit Sub
m_err:
        lblValue.Text = ""
    End Sub

    ''' <summary>
    ''' Local key: Command29 puts the first digit of the answer key in dsys3 and its last digit in
    ''' dsys2; together they give dsys9, the position in the OS name that the key request sent and
    ''' that Timer8_Tick reads back.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        dsys9 = dsys3 * 10 + dsys2
    End Sub

    ''' <summary>
    ''' Demo state, started by a failed licence check and run by ooo before the demo message: the
    ''' key menu is shown and half of the catalogue (the items at even indexes 18 to 124 that a
    ''' passed check enables) is locked.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        kl.Visible = True
        For j As Short = 18 To 124 Step 2
            ToolStrip1.Items(j).Enabled = False
        Next j
    End Sub

    ''' <summary>
    ''' m_kl_ish waits for this tick: it computes the fingerprint again (xxx) and hands it over in
    ''' s11sys for the key request; s11sys1 ends the wait.
    ''' </summary>
    Private Sub Timer10_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer10.Tick
        Timer10.Enabled = False
        xxx()
        s11sys = Format(dsys, "0")
        s11sys1 = s11sys
    End Sub
#End Region

    ''' <summary>
    ''' Catalogue row for the drives' check in DBGrid2_RowColChange (the twin copy compares the
    ''' current row itself).
    ''' </summary>
    Private ReadOnly Property drawsys As Integer
        Get
            Return DBGrid2.CurrentCell.RowIndex
        End Get
    End Property

    ''' <summary>
    ''' Update check. The version list zenmetro_new.txt holds records of seven fields (kind,
    ''' version in three parts, file length, address, file name) and ends with "end". A listed
    ''' version other than svershion is a newer one. With i_status = 1 (Form1_Activated has just
    ''' downloaded the list) only i_status is set: 2 for a newer version, else it stays 1. With
    ''' i_status = 0 (the toolbar's "Обновления") keyhttp downloads the list first (i_keyform 1,
    ''' 3 when done); when a newer version is there and the user wants it, keyhttp downloads its
    ''' files (i_keyform 4, s_newver).
    ''' </summary>
    Private Sub new_q()
        Dim s11, s22, s33, s44, s55, s66, s77, sv As String
        If i_status = 0 Then
            If Not System.IO.Directory.Exists(stempdir_ & "new") Then MkDir(stempdir_ & "new")
            i_keyform = 1
            Me.Enabled = False
            keyhttp.Show()
            Do While i_keyform = 1
                Application.DoEvents()
            Loop
            If i_keyform <> 3 Then Exit Sub
        End If
        sv = ""
        On Error GoTo 1
        FileOpen(1, stempdir_ & "zenmetro_new.txt", OpenMode.Input)
        Do
            Input(1, s11)
            If s11 = "end" Then Exit Do
            Input(1, s22) : Input(1, s33) : Input(1, s44) : Input(1, s55) : Input(1, s66) : Input(1, s77)
            If s22 & s33 & s44 <> svershion Then sv = s22 & s33 & s44
        Loop
1:
        FileClose(1)
        On Error GoTo 0
        If i_status <> 0 Then
            If sv <> "" Then i_status = 2
            Exit Sub
        End If
        If sv = "" Then
            MsgBox("У вас установлена последняя версия программы.", MsgBoxStyle.Information, "Проверка обновлений")
            Exit Sub
        End If
        If MsgBox("Доступна новая версия программы " & sv & ". Загрузить обновление ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Проверка обновлений") <> MsgBoxResult.Yes Then Exit Sub
        s_newver = sv
        i_keyform = 4
        Me.Enabled = False
        keyhttp.Show()
    End Sub
End Class
