<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
#Region "Variables deklaration"

    ''' <summary>
    ''' Standard Windows Forms holder for components that are not controls. InitializeComponent
    ''' (Form1.Designer.vb) creates it, and Dispose disposes it with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Public rather than Friend WithEvents, so code outside the assembly can reach the tooltip. No
    ''' Handles clause can bind to its events; any handler would need AddHandler.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' The private fields from here down to the first WithEvents control hold the form's own state.
	''' Each one is shared by every method of this partial class. They start at the language
	''' defaults: Nothing for String and arrays, 0 for Short and Double, False for Boolean.
	''' </summary>
	Dim s_status As String
    Dim s_sf As String
    ''' <summary>
    ''' Short holds only -32768 to 32767. Incrementing it past 32767 raises an OverflowException
    ''' when integer overflow checks are on, which is the Visual Basic default.
    ''' </summary>
    Dim irezerv As Short
    Dim IsInitializing As Boolean
    Dim i_status As Short
    Dim si_mgs As String
    Dim i_podchet As Short
    Dim popFormat_Enabled As Boolean
    Dim b_admin As Boolean
    Dim b_det As Boolean
    Dim i_setfocus As Short
    ''' <summary>
    ''' The spar_ arrays hold the values the user gave to the node parameters m_p1 to m_p20
    ''' (elements 1 to 20) of one node type; the .spc file keeps all of them but spar_ukp. Each
    ''' array shares its suffix (upg, upv, ukr, ukm, ukp, upg_p, upv_p) with an m_ and an m_gsu_
    ''' menu item further down.
    ''' </summary>
    Dim spar_upg(20) As String
    Dim spar_upv(20) As String
    Dim spar_ukr(20) As String
    Dim spar_ukm(20) As String
    Dim spar_ukp(20) As String
    Dim spar_upg_p(20) As String
    Dim spar_upv_p(20) As String
    Dim imsg As Short
    Dim sdisksize As String
    Dim sdisknam As String
    ''' <summary>
    ''' Pen and Font wrap GDI+ handles and implement IDisposable. Whatever code creates these four
    ''' objects owns them and must dispose them. Replacing one without disposing the old one leaves
    ''' its handle open until finalisation.
    ''' </summary>
    Dim Pen1 As New System.Drawing.Pen(Color.White)
    Dim Pen2 As New System.Drawing.Pen(Color.Black)
    Dim drawFont1 As New Font("Arial", 8)
    Dim drawFont2 As Font
    Dim s_frame2 As String
    Dim b_so1b As Boolean
    Dim i_vvodzn As Short
    Dim s_vvodzn As String
	''' <summary>
	''' Controls declared WithEvents are wired through Handles clauses. When one of these fields is
	''' assigned a different control, Visual Basic detaches the handlers from the old instance and
	''' attaches them to the new one, so controls should be replaced only through the field.
	''' </summary>
	Friend WithEvents Command29 As System.Windows.Forms.Button
	Friend WithEvents Timer11 As System.Windows.Forms.Timer
	Friend WithEvents Timer12 As System.Windows.Forms.Timer
	Friend WithEvents Timer6 As System.Windows.Forms.Timer
	Friend WithEvents Timer7 As System.Windows.Forms.Timer
	Friend WithEvents _Text1_17 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_16 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_15 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_14 As System.Windows.Forms.TextBox
	Friend WithEvents _Text2_2 As System.Windows.Forms.TextBox
    Friend WithEvents _Text2_1 As System.Windows.Forms.TextBox
    Friend WithEvents _Text1_13 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_12 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_11 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_10 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_9 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_8 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_7 As System.Windows.Forms.TextBox
	Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents _Text1_6 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_5 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_4 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_3 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_2 As System.Windows.Forms.TextBox
	Friend WithEvents _Text1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer10 As System.Windows.Forms.Timer
    Friend WithEvents Command13 As System.Windows.Forms.Button
    Friend WithEvents Command14 As System.Windows.Forms.Button
	''' <summary>
	''' FileListBox and DirListBox come from the Microsoft.VisualBasic.Compatibility assembly. The
	''' project must keep that reference for the form to compile.
	''' </summary>
	Friend WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Friend WithEvents Text14 As System.Windows.Forms.TextBox
	Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents _Text2_0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Both dialogs are Public and not WithEvents, so events such as FileOk cannot use a Handles
    ''' clause. Dialogs are normally shown with ShowDialog and their result checked before FileName
    ''' is read.
    ''' </summary>
    Public CD1Open As System.Windows.Forms.OpenFileDialog
    Public CD1Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents _Text1_0 As System.Windows.Forms.TextBox
	Friend WithEvents Dir1 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Friend WithEvents List1 As System.Windows.Forms.ListBox
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents Text2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Friend WithEvents m_dop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
	''' <summary>
	''' Unlike most entries on the strip, this one is a ToolStripComboBox rather than a button. Its
	''' value is read through Text or SelectedItem.
	''' </summary>
	Friend WithEvents combo1 As System.Windows.Forms.ToolStripComboBox
	Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton27 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton29 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton30 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton31 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton32 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton33 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton35 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton34 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton36 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton37 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton38 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton39 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton40 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton42 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton41 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton43 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton44 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton45 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton46 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton47 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton49 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton48 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton50 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton51 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton53 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton52 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton54 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton55 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton56 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton57 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton58 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton59 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton60 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton61 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton62 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton63 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton64 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton65 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton66 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton67 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton68 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton69 As System.Windows.Forms.ToolStripButton
    Friend WithEvents m_save_r8 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_save_r9 As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As Windows.Forms.ToolStripSeparator
    Friend WithEvents m_info_lic As Windows.Forms.ToolStripMenuItem
#End Region


#Region "OpenRegistryKey"

	''' <summary>
	''' Predefined registry root handles. Written as hex literals typed Integer, &amp;H80000000
	''' becomes -2147483648 and &amp;H80000002 becomes -2147483646. These are the bit patterns
	''' RegOpenKeyEx expects in its Integer hKey parameter.
	''' </summary>
	Const HKEY_CLASSES_ROOT As Integer = &H80000000

	Const HKEY_CURRENT_CONFIG As Integer = &H80000005

	Const HKEY_CURRENT_USER As Integer = &H80000001

	Const HKEY_LOCAL_MACHINE As Integer = &H80000002

	Const HKEY_USERS As Integer = &H80000003

	''' <summary>
	''' Win32 registry functions return 0 on success and a nonzero error code otherwise. Calls to
	''' RegOpenKeyEx and the functions after it are compared with this value, not tested as a
	''' Boolean.
	''' </summary>
	Const ERROR_SUCCESS As Short = 0

	''' <summary>
	''' Access-mask bits. The specific key rights are single bits (1, 2, 4, 8, 16 and 32) so they
	''' can be combined with Or. The s suffix makes each literal a Short.
	''' </summary>
	Const STANDARD_RIGHTS_ALL As Integer = &H1F0000

	Const KEY_QUERY_VALUE As Short = &H1s

	Const KEY_SET_VALUE As Short = &H2s

	Const KEY_CREATE_SUB_KEY As Short = &H4s

	Const KEY_ENUMERATE_SUB_KEYS As Short = &H8s

	Const KEY_NOTIFY As Short = &H10s

	Const KEY_CREATE_LINK As Short = &H20s

	Const SYNCHRONIZE As Integer = &H100000

	''' <summary>
	''' The expression sets all six specific key-right bits on top of STANDARD_RIGHTS_ALL and then
	''' clears SYNCHRONIZE. &amp;H1F0000 Or &amp;H3F gives &amp;H1F003F, and And Not &amp;H100000
	''' leaves &amp;HF003F.
	''' </summary>
	Const KEY_ALL_ACCESS As Boolean = ((STANDARD_RIGHTS_ALL Or 1 Or 2 Or 4 Or 8 Or 16 Or 32) And (Not SYNCHRONIZE))

	''' <summary>
	''' Two-dimensional array that is Nothing until ReDim gives it bounds. ReDim Preserve can change
	''' only the last dimension, so growing the first dimension discards the contents.
	''' </summary>
	Dim sreg(,) As String

	Dim dpos As Integer

	Dim itbt As Short

	Dim ire As Short

	Dim iof As Short

	''' <summary>
	''' In Visual Basic .NET one As clause applies to every name before it in the list, so both sf
	''' and sk are String. The same rule makes all four names on the dsys line Double. It also gives
	''' dot a Double type and sys66 and sys99 a String type.
	''' </summary>
	Dim sf, sk As String

	''' <summary>
	''' The row buffer of Command1/2/3: 0 to 9 the copied row, 10 to 19 the row a paste replaced.
	''' </summary>
	Dim ssodstr(19) As String

	Dim inomerrad As Short

	Dim irowtext As Short

	Dim ivd As Short

	Dim lxm As Integer

	Dim lym As Integer

	Dim itvnp As Short

	Dim nkols As Short

	Dim szap As String

	Dim sbase As String

	Dim shag As String

	Dim dvv As Double

	Dim dsys7 As Double

	Dim dsys5 As Double

	Dim dsys3 As Double

	Dim dsys1 As Double

	Dim dsys, dsys2, dsys4, dsys6 As Double

	Dim dsys9, dot As Double

	Dim sys66, sys99 As String

	Dim dsyss As Double

	Dim sys9 As String

	Dim sys7 As String

	Dim sys5 As String

	Dim sys3 As String

	Dim sys1 As String

	Dim sys As String

	Dim sys2 As String

	Dim sys4 As String

	Dim sys6 As String

	Dim sys8 As String

	Dim ss As String

	''' <summary>
	''' A Date field that is never assigned holds Date.MinValue. Comparing against it before
	''' assignment gives that value, not the current time.
	''' </summary>
	Dim ttime As Date

	Dim if3h As Short

	Dim ifw As Short

	Dim ifh As Short

	Dim if1h As Short

	Dim idg1h As Short

	Dim itbt1 As Short

	Dim kaktiv As Short

	Dim dsys66 As Double

	Dim dsys44 As Double

	Dim dsys55 As Double

	Dim dsys77 As Double

	Dim sys999 As String

	Dim dsysss As Double

	Dim s11sys As String

	Dim sys44 As String

	Dim sys22 As String

	Dim sys11 As String

	Dim sys33 As String

	Dim syscheck As String

	Dim s11sys1 As String


#End Region


#Region "CheckMutex"
	''' <summary>
	''' Holds the handle returned by CreateMutex. A named mutex exists while any handle to it is
	''' open, so this value must stay unclosed for as long as the instance should count as running.
	''' </summary>
	Dim mutexvalue As Integer
	''' <summary>
	''' CreateMutexA creates a named mutex or opens the one that already has that name; in both
	''' cases it returns a handle. A Declare statement records the last Win32 error, so
	''' Err.LastDllError read right after the call shows whether the name already existed. The
	''' bInitialOwner argument decides whether the calling thread owns the mutex at once.
	''' </summary>
	Private Declare Function CreateMutex Lib "kernel32" Alias "CreateMutexA" (ByVal lpMutexAttributes As Integer, ByVal bInitialOwner As Integer, ByVal lpName As String) As Integer

	''' <summary>
	''' Releases a kernel handle such as the mutex handle. After the last handle to the named mutex
	''' is closed, another instance can create the name afresh.
	''' </summary>
	Private Declare Function CloseHandle Lib "kernel32" Alias "CloseHandle" (ByVal hObject As Integer) As Integer

	Const AppVer = "spec_1_2"
	''' <summary>
	''' The Win32 last-error code reported when CreateMutex opened an existing object instead of
	''' creating a new one. Code compares Err.LastDllError with it to detect a second running
	''' instance.
	''' </summary>
	Const ERROR_ALREADY_EXISTS As Short = 183
#End Region

#Region "Registry"
	''' <summary>
	''' The A alias selects the ANSI entry point, and a Declare without a character-set modifier
	''' marshals lpSubKey as ANSI, matching it. On ERROR_SUCCESS the opened key handle is written
	''' into phkResult. Each handle opened this way must later be passed to RegCloseKey.
	''' </summary>
	Private Declare Function RegOpenKeyEx Lib "advapi32.dll" Alias "RegOpenKeyExA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
	''' <summary>
	''' Reads a named value from a key opened with RegOpenKeyEx. The result is ERROR_SUCCESS when
	''' the read works.
	''' </summary>
	Private Declare Function RegQueryValueEx Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As String, ByRef lpcbData As Integer) As Integer
	''' <summary>
	''' Closes a handle obtained from RegOpenKeyEx. It must not be used on the predefined HKEY
	''' roots, which were never opened.
	''' </summary>
	Private Declare Function RegCloseKey Lib "advapi32.dll" Alias "RegCloseKey" (ByVal hKey As Integer) As Integer

#End Region

#Region "DiskSize"
	''' <summary>
	''' DeviceIoControl code that asks a volume handle for its disk extents. The answer lists which
	''' physical disk numbers, with offsets and lengths, make up the volume.
	''' </summary>
	Const IOCTL_VOLUME_GET_VOLUME_DISK_EXTENTS As Integer = &H560000
	''' <summary>
	''' The W alias means the buffer is filled with UTF-16 root paths such as C:\. Each path is
	''' null-terminated and the list ends with an extra null. The return value is the character
	''' count written, or the size needed when the buffer is too small, and 0 on failure.
	''' </summary>
	Private Declare Function GetLogicalDriveStrings Lib "kernel32" Alias "GetLogicalDriveStringsW" (ByVal nBufferLength As Integer, ByVal lpBuffer As Integer) As Integer
	''' <summary>
	''' Sends a control code to an open device handle. It returns nonzero on success and writes the
	''' number of bytes placed in the output buffer into lpBytesReturned. The output buffer must be
	''' large enough for the structure the code returns.
	''' </summary>
	Private Declare Function DeviceIoControl Lib "kernel32" Alias "DeviceIoControl" (ByVal hDevice As Integer, ByVal dwIoControlCode As Integer, ByRef lpInBuffer As Long, ByVal nInBufferSize As Integer, ByRef lpOutBuffer As Long, ByVal nOutBufferSize As Integer, ByRef lpBytesReturned As Integer, ByRef lpOverlapped As Long) As Integer
	''' <summary>
	''' The W alias takes a UTF-16 path. It returns the INVALID_HANDLE_VALUE of -1 on failure, so a
	''' result must be checked before it is passed to DeviceIoControl. A handle it returns is
	''' released with CloseHandle.
	''' </summary>
	Private Declare Function CreateFile Lib "kernel32" Alias "CreateFileW" (ByVal lpFileName As Integer, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByRef lpSecurityAttributes As Long, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer
	''' <summary>
	''' RtlMoveMemory copies Length bytes from Source to Destination and handles overlapping ranges.
	''' It checks no bounds, so Length must not exceed either buffer.
	''' </summary>
	Private Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByRef Destination As Long, ByRef Source As Long, ByVal Length As Integer)
	''' <summary>
	''' Together with StorageDeviceProperty and PropertyStandardQuery, this code forms a
	''' STORAGE_PROPERTY_QUERY. The reply is a STORAGE_DEVICE_DESCRIPTOR whose fields hold byte
	''' offsets, measured from the start of the returned buffer, to the vendor, product and serial
	''' number strings. An offset of 0 means that string is absent.
	''' </summary>
	Const IOCTL_STORAGE_QUERY_PROPERTY As Integer = &H2D1400
	Const StorageDeviceProperty As Integer = 0
	Const PropertyStandardQuery As Integer = 0
	''' <summary>
	''' Or-ing both share flags gives 3. That lets the device be opened while other processes keep
	''' it open for reading and writing, which a mounted volume always has.
	''' </summary>
	Const FILE_SHARE_READ As Integer = &H1
	Const FILE_SHARE_WRITE As Integer = &H2
	''' <summary>
	''' OPEN_EXISTING makes CreateFile fail instead of creating anything when the path does not
	''' exist.
	''' </summary>
	Const OPEN_EXISTING As Integer = 3
#End Region

#Region "Print_ghraphic"
	''' <summary>
	''' ADO.NET objects for a second connection. An OleDbCommand runs only against a connection that
	''' is already Open, and the connection should be closed or disposed once the reader or table is
	''' done with it.
	''' </summary>
	Dim DT1 As New DataTable
	Dim data2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Application.Info.DirectoryPath & "\data.mdb")
	Dim SqlCom2 As OleDb.OleDbCommand
#End Region

#Region "VedenieFormy"
	''' <summary>
	''' An OleDbDataAdapter opens its SelectCommand connection for Fill when it is closed and closes
	''' it again afterwards. If the connection is already open, it is left open.
	''' </summary>
	Dim DA As OleDb.OleDbDataAdapter
	''' <summary>
	''' Each name before the As clause shares its type, so all four grid position fields are Short.
	''' They hold a column and a row for DBGrid1 and DBGrid2. DataGridView indexes are Integer, so
	''' values above 32767 would not fit here.
	''' </summary>
	Dim DBGrid1_Col, DBGrid2_Col As Short
	Dim DBGrid1_row, DBGrid2_row As Short
	Dim data1_RecordSource As String = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por"
	''' <summary>
	''' Command object for the first connection path. Its Connection must be set and opened before
	''' it runs, as with SqlCom2.
	''' </summary>
	Dim SqlCom1 As OleDb.OleDbCommand
#End Region
End Class
