Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Friend WithEvents ToolStripButton70 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton71 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton72 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton74 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton75 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton76 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton77 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton78 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton79 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton80 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton81 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton82 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton83 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton84 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton85 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton86 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton87 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton88 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton89 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton90 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton91 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton92 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton93 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton94 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton95 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton96 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton97 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton98 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton99 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton100 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton101 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton102 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton103 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton104 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton105 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton106 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton107 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton108 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton109 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton110 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton111 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton112 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton113 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton114 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton115 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton116 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton117 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton118 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton119 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton120 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton121 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton122 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton123 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton124 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton125 As System.Windows.Forms.ToolStripButton

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents Line7 As System.Windows.Forms.Label
    Public WithEvents Line8 As System.Windows.Forms.Label
    Public WithEvents Line9 As System.Windows.Forms.Label
    Public WithEvents Line10 As System.Windows.Forms.Label
    Public WithEvents Line11 As System.Windows.Forms.Label
    Public WithEvents Line14 As System.Windows.Forms.Label
    Public WithEvents Line16 As System.Windows.Forms.Label
    Public WithEvents Line18 As System.Windows.Forms.Label
    Public WithEvents Line19 As System.Windows.Forms.Label
    Public WithEvents Line21 As System.Windows.Forms.Label
    Public WithEvents Line22 As System.Windows.Forms.Label
    Public WithEvents Line23 As System.Windows.Forms.Label
    Public WithEvents Line24 As System.Windows.Forms.Label
    Public WithEvents Line25 As System.Windows.Forms.Label
    Public WithEvents Line31 As System.Windows.Forms.Label
    Public WithEvents Line51 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.CD1Open = New System.Windows.Forms.OpenFileDialog()
        Me.CD1Save = New System.Windows.Forms.SaveFileDialog()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.m_dop = New System.Windows.Forms.ToolStripMenuItem()
        Me.tip_arm = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_kolz = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_kolz1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_vpi = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_lmax = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_save_rezerv = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_save_r9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.rezrv = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_to_txt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_papka = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_proxy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_info_lic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_uzli = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_upg = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_upv = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ukr = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ukm = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_upg_p = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_upv_p = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ukp = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_upl = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_uns = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_gsu_upg = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_upv = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_ukr = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_ukm = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_upg_p = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_upv_p = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_ukp = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_upl = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_gsu_uns = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_param = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_p20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.kl = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_kl_ish = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_kl_loc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_kl_reg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_kl_dir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.combo1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton37 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton38 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton39 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton41 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton42 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton43 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton44 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton45 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton46 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton47 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton48 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton49 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton50 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton51 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton52 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton53 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton54 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton55 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton56 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton57 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton58 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton59 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton60 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton61 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton62 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton63 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton64 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton65 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton66 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton67 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton68 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton69 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton70 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton71 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton72 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton73 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton74 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton75 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton76 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton77 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton78 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton79 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton80 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton81 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton82 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton83 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton84 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton85 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton86 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton87 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton88 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton89 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton90 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton91 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton92 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton93 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton94 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton95 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton96 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton97 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton98 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton99 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton100 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton101 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton102 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton103 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton104 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton105 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton106 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton107 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton108 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton109 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton110 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton111 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton112 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton113 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton114 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton115 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton116 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton117 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton118 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton119 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton120 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton121 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton122 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton123 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton124 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton125 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton126 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton127 = New System.Windows.Forms.ToolStripButton()
        Me.of1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.f1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.f2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.f3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.f4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.f5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsb1 = New System.Windows.Forms.ToolStripButton()
        Me.tsb2 = New System.Windows.Forms.ToolStripButton()
        Me.tsb3 = New System.Windows.Forms.ToolStripButton()
        Me.tsb4 = New System.Windows.Forms.ToolStripButton()
        Me.tsb5 = New System.Windows.Forms.ToolStripButton()
        Me.tsb6 = New System.Windows.Forms.ToolStripButton()
        Me.tsb7 = New System.Windows.Forms.ToolStripButton()
        Me.tsb8 = New System.Windows.Forms.ToolStripButton()
        Me.tsb9 = New System.Windows.Forms.ToolStripButton()
        Me.tsb10 = New System.Windows.Forms.ToolStripButton()
        Me.tsb11 = New System.Windows.Forms.ToolStripButton()
        Me.tsb12 = New System.Windows.Forms.ToolStripButton()
        Me.tsb13 = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.bolt = New System.Windows.Forms.ToolStripMenuItem()
        Me.shp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ga = New System.Windows.Forms.ToolStripMenuItem()
        Me.sha = New System.Windows.Forms.ToolStripMenuItem()
        Me.vg = New System.Windows.Forms.ToolStripMenuItem()
        Me.vsh = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.DBGrid2 = New System.Windows.Forms.DataGridView()
        Me.dgv_upg = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Command11 = New System.Windows.Forms.Button()
        Me.Command13 = New System.Windows.Forms.Button()
        Me.Command14 = New System.Windows.Forms.Button()
        Me.P1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Line54 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me.Text15 = New System.Windows.Forms.TextBox()
        Me.Command29 = New System.Windows.Forms.Button()
        Me.List3 = New System.Windows.Forms.ListBox()
        Me.Command16 = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.DBGrid1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.Command12 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.Command15 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Command9 = New System.Windows.Forms.Button()
        Me.Command10 = New System.Windows.Forms.Button()
        Me.Command8 = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me._Text1_0 = New System.Windows.Forms.TextBox()
        Me._Text1_1 = New System.Windows.Forms.TextBox()
        Me._Text1_2 = New System.Windows.Forms.TextBox()
        Me._Text1_3 = New System.Windows.Forms.TextBox()
        Me._Text1_4 = New System.Windows.Forms.TextBox()
        Me._Text1_5 = New System.Windows.Forms.TextBox()
        Me._Text1_6 = New System.Windows.Forms.TextBox()
        Me._Text1_7 = New System.Windows.Forms.TextBox()
        Me._Text1_8 = New System.Windows.Forms.TextBox()
        Me._Text1_9 = New System.Windows.Forms.TextBox()
        Me._Text1_10 = New System.Windows.Forms.TextBox()
        Me._Text1_11 = New System.Windows.Forms.TextBox()
        Me._Text1_12 = New System.Windows.Forms.TextBox()
        Me._Text1_13 = New System.Windows.Forms.TextBox()
        Me._Text1_14 = New System.Windows.Forms.TextBox()
        Me._Text1_15 = New System.Windows.Forms.TextBox()
        Me._Text1_16 = New System.Windows.Forms.TextBox()
        Me._Text1_17 = New System.Windows.Forms.TextBox()
        Me._Text2_0 = New System.Windows.Forms.TextBox()
        Me._Text2_1 = New System.Windows.Forms.TextBox()
        Me._Text2_2 = New System.Windows.Forms.TextBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Text14 = New System.Windows.Forms.TextBox()
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.Dir1 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox()
        Me.cboHKey = New System.Windows.Forms.ComboBox()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.txtSubkey = New System.Windows.Forms.TextBox()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.list_u0 = New System.Windows.Forms.ListBox()
        Me.list_u1 = New System.Windows.Forms.ListBox()
        Me.list_u2 = New System.Windows.Forms.ListBox()
        Me.list_u3 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Line9 = New System.Windows.Forms.Label()
        Me.Line10 = New System.Windows.Forms.Label()
        Me.Line11 = New System.Windows.Forms.Label()
        Me.Line14 = New System.Windows.Forms.Label()
        Me.Line16 = New System.Windows.Forms.Label()
        Me.Line18 = New System.Windows.Forms.Label()
        Me.Line19 = New System.Windows.Forms.Label()
        Me.Line21 = New System.Windows.Forms.Label()
        Me.Line22 = New System.Windows.Forms.Label()
        Me.Line23 = New System.Windows.Forms.Label()
        Me.Line24 = New System.Windows.Forms.Label()
        Me.Line25 = New System.Windows.Forms.Label()
        Me.Line31 = New System.Windows.Forms.Label()
        Me.Line51 = New System.Windows.Forms.Label()
        Me.Text1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Text2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_upg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer8
        '
        'The licence check: nothing else starts it.
        Me.Timer8.Enabled = True
        Me.Timer8.Interval = 1000
        '
        'Timer9
        '
        Me.Timer9.Enabled = True
        Me.Timer9.Interval = 100
        '
        'CD1Save
        '
        Me.CD1Save.Filter = "спецификации (*.spc)|*.spc"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_dop, Me.m_uzli, Me.m_param, Me.kl, Me.ToolStripProgressBar1})
        Me.MainMenu1.Name = "MainMenu1"
        '
        'm_dop
        '
        Me.m_dop.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tip_arm, Me.m_kolz, Me.m_kolz1, Me.m_vpi, Me.m_lmax, Me.ToolStripSeparator5, Me.m_save_rezerv, Me.ToolStripSeparator7, Me.m_to_txt, Me.ToolStripSeparator8, Me.m_papka, Me.m_proxy, Me.ToolStripSeparator9, Me.m_info_lic, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.m_dop.Name = "m_dop"
        Me.m_dop.Text = "Дополнительно"
        '
        'tip_arm
        '
        Me.tip_arm.Name = "tip_arm"
        Me.tip_arm.Text = "Тип арматуры - АIII"
        '
        'm_kolz
        '
        Me.m_kolz.Name = "m_kolz"
        Me.m_kolz.Text = " 2 - количество знаков после запятой при заказе арматуры для одного стержня"
        '
        'm_kolz1
        '
        Me.m_kolz1.Name = "m_kolz1"
        Me.m_kolz1.Text = " 1 - количество знаков после запятой при заказе арматуры для общего веса стержней"
        '
        'm_vpi
        '
        Me.m_vpi.Name = "m_vpi"
        Me.m_vpi.Text = "22 - МАХ количество знаков в колонке Наименование, при котором не использовать режим Вписать текст "
        '
        'm_lmax
        '
        Me.m_lmax.Name = "m_lmax"
        Me.m_lmax.Text = "Учитывать МАХ количество знаков в колонке Наименование"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'm_save_rezerv
        '
        Me.m_save_rezerv.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_save_r0, Me.m_save_r1, Me.m_save_r2, Me.m_save_r3, Me.m_save_r4, Me.m_save_r5, Me.m_save_r6, Me.m_save_r7, Me.m_save_r8, Me.m_save_r9, Me.ToolStripSeparator17, Me.rezrv})
        Me.m_save_rezerv.Name = "m_save_rezerv"
        Me.m_save_rezerv.Text = "Резервные копии"
        '
        'm_save_r0
        '
        Me.m_save_r0.Enabled = False
        Me.m_save_r0.Name = "m_save_r0"
        Me.m_save_r0.Text = "Пусто"
        '
        'm_save_r1
        '
        Me.m_save_r1.Enabled = False
        Me.m_save_r1.Name = "m_save_r1"
        Me.m_save_r1.Text = "Пусто"
        '
        'm_save_r2
        '
        Me.m_save_r2.Enabled = False
        Me.m_save_r2.Name = "m_save_r2"
        Me.m_save_r2.Text = "Пусто"
        '
        'm_save_r3
        '
        Me.m_save_r3.Enabled = False
        Me.m_save_r3.Name = "m_save_r3"
        Me.m_save_r3.Text = "Пусто"
        '
        'm_save_r4
        '
        Me.m_save_r4.Enabled = False
        Me.m_save_r4.Name = "m_save_r4"
        Me.m_save_r4.Text = "Пусто"
        '
        'm_save_r5
        '
        Me.m_save_r5.Enabled = False
        Me.m_save_r5.Name = "m_save_r5"
        Me.m_save_r5.Text = "Пусто"
        '
        'm_save_r6
        '
        Me.m_save_r6.Enabled = False
        Me.m_save_r6.Name = "m_save_r6"
        Me.m_save_r6.Text = "Пусто"
        '
        'm_save_r7
        '
        Me.m_save_r7.Enabled = False
        Me.m_save_r7.Name = "m_save_r7"
        Me.m_save_r7.Text = "Пусто"
        '
        'm_save_r8
        '
        Me.m_save_r8.Enabled = False
        Me.m_save_r8.Name = "m_save_r8"
        Me.m_save_r8.Text = "Пусто"
        '
        'm_save_r9
        '
        Me.m_save_r9.Enabled = False
        Me.m_save_r9.Name = "m_save_r9"
        Me.m_save_r9.Text = "Пусто"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        '
        'rezrv
        '
        Me.rezrv.Name = "rezrv"
        Me.rezrv.Text = "1 - количество резервных копирований при сохранении файлов со спецификацией (*.sp#)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'm_to_txt
        '
        Me.m_to_txt.Name = "m_to_txt"
        Me.m_to_txt.Text = "Сохранить строки в текстовый файл"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'm_papka
        '
        Me.m_papka.Name = "m_papka"
        Me.m_papka.Text = "Папка программы"
        '
        'm_proxy
        '
        Me.m_proxy.Name = "m_proxy"
        Me.m_proxy.Text = "Прокси-сервер"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'm_info_lic
        '
        Me.m_info_lic.Name = "m_info_lic"
        Me.m_info_lic.Text = "Информация о лицензии"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Visible = False
        '
        'm_uzli
        '
        Me.m_uzli.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_upg, Me.m_upv, Me.m_ukr, Me.m_ukm, Me.m_upg_p, Me.m_upv_p, Me.m_ukp, Me.m_upl, Me.m_uns, Me.ToolStripSeparator6, Me.m_gsu_upg, Me.m_gsu_upv, Me.m_gsu_ukr, Me.m_gsu_ukm, Me.m_gsu_upg_p, Me.m_gsu_upv_p, Me.m_gsu_ukp, Me.m_gsu_upl, Me.m_gsu_uns})
        Me.m_uzli.Name = "m_uzli"
        Me.m_uzli.Text = "Спецификация на узлы"
        '
        'm_upg
        '
        Me.m_upg.Name = "m_upg"
        Me.m_upg.Text = "Панели горизонтальные"
        '
        'm_upv
        '
        Me.m_upv.Name = "m_upv"
        Me.m_upv.Text = "Панели вертикальные"
        '
        'm_ukr
        '
        Me.m_ukr.Name = "m_ukr"
        Me.m_ukr.Text = "Кровля рулонная"
        '
        'm_ukm
        '
        Me.m_ukm.Name = "m_ukm"
        Me.m_ukm.Text = "Кровля мембранная"
        '
        'm_upg_p
        '
        Me.m_upg_p.Name = "m_upg_p"
        Me.m_upg_p.Text = "Панели горизонтальные (П)"
        '
        'm_upv_p
        '
        Me.m_upv_p.Name = "m_upv_p"
        Me.m_upv_p.Text = "Панели вертикальные (П)"
        '
        'm_ukp
        '
        Me.m_ukp.Name = "m_ukp"
        Me.m_ukp.Text = "Кровля из панелей"
        '
        'm_upl
        '
        Me.m_upl.Name = "m_upl"
        Me.m_upl.Text = "Профлист"
        '
        'm_uns
        '
        Me.m_uns.Name = "m_uns"
        Me.m_uns.Text = "Навесы"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'm_gsu_upg
        '
        Me.m_gsu_upg.Name = "m_gsu_upg"
        Me.m_gsu_upg.Text = "Конвертация узлов: панели горизонтальные"
        '
        'm_gsu_upv
        '
        Me.m_gsu_upv.Name = "m_gsu_upv"
        Me.m_gsu_upv.Text = "Конвертация узлов: панели вертикальные"
        '
        'm_gsu_ukr
        '
        Me.m_gsu_ukr.Name = "m_gsu_ukr"
        Me.m_gsu_ukr.Text = "Конвертация узлов: кровля рулонная"
        '
        'm_gsu_ukm
        '
        Me.m_gsu_ukm.Name = "m_gsu_ukm"
        Me.m_gsu_ukm.Text = "Конвертация узлов: кровля мембранная"
        '
        'm_gsu_upg_p
        '
        Me.m_gsu_upg_p.Name = "m_gsu_upg_p"
        Me.m_gsu_upg_p.Text = "Конвертация узлов: панели горизонтальные (П)"
        '
        'm_gsu_upv_p
        '
        Me.m_gsu_upv_p.Name = "m_gsu_upv_p"
        Me.m_gsu_upv_p.Text = "Конвертация узлов: панели вертикальные (П)"
        '
        'm_gsu_ukp
        '
        Me.m_gsu_ukp.Name = "m_gsu_ukp"
        Me.m_gsu_ukp.Text = "Конвертация узлов: кровля из панелей"
        '
        'm_gsu_upl
        '
        Me.m_gsu_upl.Name = "m_gsu_upl"
        Me.m_gsu_upl.Text = "Конвертация узлов: профлист"
        '
        'm_gsu_uns
        '
        Me.m_gsu_uns.Name = "m_gsu_uns"
        Me.m_gsu_uns.Text = "Конвертация узлов: навесы"
        '
        'm_param
        '
        Me.m_param.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_p1, Me.m_p2, Me.m_p3, Me.m_p4, Me.m_p5, Me.m_p6, Me.m_p7, Me.m_p8, Me.m_p9, Me.m_p10, Me.m_p11, Me.m_p12, Me.m_p13, Me.m_p14, Me.m_p15, Me.m_p16, Me.m_p17, Me.m_p18, Me.m_p19, Me.m_p20})
        Me.m_param.Enabled = False
        Me.m_param.Name = "m_param"
        Me.m_param.Text = "Параметры узлов"
        '
        'm_p1
        '
        Me.m_p1.Name = "m_p1"
        Me.m_p1.Text = "Параметр 1"
        '
        'm_p2
        '
        Me.m_p2.Name = "m_p2"
        Me.m_p2.Text = "Параметр 2"
        '
        'm_p3
        '
        Me.m_p3.Name = "m_p3"
        Me.m_p3.Text = "Параметр 3"
        '
        'm_p4
        '
        Me.m_p4.Name = "m_p4"
        Me.m_p4.Text = "Параметр 4"
        '
        'm_p5
        '
        Me.m_p5.Name = "m_p5"
        Me.m_p5.Text = "Параметр 5"
        '
        'm_p6
        '
        Me.m_p6.Name = "m_p6"
        Me.m_p6.Text = "Параметр 6"
        '
        'm_p7
        '
        Me.m_p7.Name = "m_p7"
        Me.m_p7.Text = "Параметр 7"
        '
        'm_p8
        '
        Me.m_p8.Name = "m_p8"
        Me.m_p8.Text = "Параметр 8"
        '
        'm_p9
        '
        Me.m_p9.Name = "m_p9"
        Me.m_p9.Text = "Параметр 9"
        '
        'm_p10
        '
        Me.m_p10.Name = "m_p10"
        Me.m_p10.Text = "Параметр 10"
        '
        'm_p11
        '
        Me.m_p11.Name = "m_p11"
        Me.m_p11.Text = "Параметр 11"
        '
        'm_p12
        '
        Me.m_p12.Name = "m_p12"
        Me.m_p12.Text = "Параметр 12"
        '
        'm_p13
        '
        Me.m_p13.Name = "m_p13"
        Me.m_p13.Text = "Параметр 13"
        '
        'm_p14
        '
        Me.m_p14.Name = "m_p14"
        Me.m_p14.Text = "Параметр 14"
        '
        'm_p15
        '
        Me.m_p15.Name = "m_p15"
        Me.m_p15.Text = "Параметр 15"
        '
        'm_p16
        '
        Me.m_p16.Name = "m_p16"
        Me.m_p16.Text = "Параметр 16"
        '
        'm_p17
        '
        Me.m_p17.Name = "m_p17"
        Me.m_p17.Text = "Параметр 17"
        '
        'm_p18
        '
        Me.m_p18.Name = "m_p18"
        Me.m_p18.Text = "Параметр 18"
        '
        'm_p19
        '
        Me.m_p19.Name = "m_p19"
        Me.m_p19.Text = "Параметр 19"
        '
        'm_p20
        '
        Me.m_p20.Name = "m_p20"
        Me.m_p20.Text = "Параметр 20"
        '
        'kl
        '
        Me.kl.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_kl_ish, Me.ToolStripSeparator2, Me.m_kl_loc, Me.ToolStripSeparator3, Me.m_kl_reg, Me.ToolStripSeparator4, Me.m_kl_dir})
        Me.kl.Name = "kl"
        Me.kl.Text = "Ключ"
        '
        'm_kl_ish
        '
        Me.m_kl_ish.Name = "m_kl_ish"
        Me.m_kl_ish.Text = "Исходный ключ"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'm_kl_loc
        '
        Me.m_kl_loc.Name = "m_kl_loc"
        Me.m_kl_loc.Text = "Локальный ключ"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'm_kl_reg
        '
        Me.m_kl_reg.Name = "m_kl_reg"
        Me.m_kl_reg.Text = "Интернет-ключ"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'm_kl_dir
        '
        Me.m_kl_dir.Name = "m_kl_dir"
        Me.m_kl_dir.Text = "Папка ключей"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStrip1
        '
        'From ToolStripButton18 on, ToolStripButtonN is item N - 2: ToolStrip1_ItemClicked goes by the
        'number in the name, Timer8_Tick enables items 18, 20 ... 124 once the licence check passes.
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripButton14, Me.combo1, Me.ToolStripButton16, Me.ToolStripButton18, Me.ToolStripButton19, Me.ToolStripButton20, Me.ToolStripButton21, Me.ToolStripButton22, Me.ToolStripButton23, Me.ToolStripButton24, Me.ToolStripButton25, Me.ToolStripButton26, Me.ToolStripButton27, Me.ToolStripButton28, Me.ToolStripButton29, Me.ToolStripButton30, Me.ToolStripButton31, Me.ToolStripButton32, Me.ToolStripButton33, Me.ToolStripButton34, Me.ToolStripButton35, Me.ToolStripButton36, Me.ToolStripButton37, Me.ToolStripButton38, Me.ToolStripButton39, Me.ToolStripButton40, Me.ToolStripButton41, Me.ToolStripButton42, Me.ToolStripButton43, Me.ToolStripButton44, Me.ToolStripButton45, Me.ToolStripButton46, Me.ToolStripButton47, Me.ToolStripButton48, Me.ToolStripButton49, Me.ToolStripButton50, Me.ToolStripButton51, Me.ToolStripButton52, Me.ToolStripButton53, Me.ToolStripButton54, Me.ToolStripButton55, Me.ToolStripButton56, Me.ToolStripButton57, Me.ToolStripButton58, Me.ToolStripButton59, Me.ToolStripButton60, Me.ToolStripButton61, Me.ToolStripButton62, Me.ToolStripButton63, Me.ToolStripButton64, Me.ToolStripButton65, Me.ToolStripButton66, Me.ToolStripButton67, Me.ToolStripButton68, Me.ToolStripButton69, Me.ToolStripButton70, Me.ToolStripButton71, Me.ToolStripButton72, Me.ToolStripButton73, Me.ToolStripButton74, Me.ToolStripButton75, Me.ToolStripButton76, Me.ToolStripButton77, Me.ToolStripButton78, Me.ToolStripButton79, Me.ToolStripButton80, Me.ToolStripButton81, Me.ToolStripButton82, Me.ToolStripButton83, Me.ToolStripButton84, Me.ToolStripButton85, Me.ToolStripButton86, Me.ToolStripButton87, Me.ToolStripButton88, Me.ToolStripButton89, Me.ToolStripButton90, Me.ToolStripButton91, Me.ToolStripButton92, Me.ToolStripButton93, Me.ToolStripButton94, Me.ToolStripButton95, Me.ToolStripButton96, Me.ToolStripButton97, Me.ToolStripButton98, Me.ToolStripButton99, Me.ToolStripButton100, Me.ToolStripButton101, Me.ToolStripButton102, Me.ToolStripButton103, Me.ToolStripButton104, Me.ToolStripButton105, Me.ToolStripButton106, Me.ToolStripButton107, Me.ToolStripButton108, Me.ToolStripButton109, Me.ToolStripButton110, Me.ToolStripButton111, Me.ToolStripButton112, Me.ToolStripButton113, Me.ToolStripButton114, Me.ToolStripButton115, Me.ToolStripButton116, Me.ToolStripButton117, Me.ToolStripButton118, Me.ToolStripButton119, Me.ToolStripButton120, Me.ToolStripButton121, Me.ToolStripButton122, Me.ToolStripButton123, Me.ToolStripButton124, Me.ToolStripButton125, Me.ToolStripButton126, Me.ToolStripButton127})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Бланк"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "Справка"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "Обновления"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.of1, Me.ToolStripSeparator1, Me.f1, Me.f2, Me.f3, Me.f4, Me.f5})
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "Открыть"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Сохранить"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "Сохранить как"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "Новый лист"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Text = "Удалить стр."
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Text = "Вставить стр."
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Text = "Чертеж"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Text = "Поиск плит"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Enabled = False
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Text = "Схема"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Text = "Другой лист"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.Enabled = False
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Text = "ГОСТ"
        '
        'combo1
        '
        Me.combo1.Items.AddRange(New Object() {"Детали", "Сборочные единицы", "Изделия закладные", "Материал", "Бетон В7.5, м3", "Бетон В15, м3"})
        Me.combo1.Name = "combo1"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Text = "Из списка"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Text = "Уголок р/п"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Text = "Уголок н/п"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.Enabled = False
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Text = "Швеллер"
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Text = "Двутавр"
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.Enabled = False
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Text = "Лист г/к"
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Text = "Лист рифл."
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.Enabled = False
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Text = "Арм. A-I"
        '
        'ToolStripButton25
        '
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Text = "Арм. A-III"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.Enabled = False
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Text = "Болты фунд."
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Text = "Уголок гн."
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.Enabled = False
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Text = "Уг. гн. н/п"
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Text = "Швеллер гн."
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.Enabled = False
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Text = "Профлист"
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Text = "Квадрат"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.Enabled = False
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Text = "Трубы"
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Text = "Винты"
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.Enabled = False
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Text = "Винты пот."
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Text = "Заклепки"
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.Enabled = False
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Text = "Дюбели"
        '
        'ToolStripButton37
        '
        Me.ToolStripButton37.Name = "ToolStripButton37"
        Me.ToolStripButton37.Text = "Шайба ШУ"
        '
        'ToolStripButton38
        '
        Me.ToolStripButton38.Enabled = False
        Me.ToolStripButton38.Name = "ToolStripButton38"
        Me.ToolStripButton38.Text = "Лист оцинк."
        '
        'ToolStripButton39
        '
        Me.ToolStripButton39.Name = "ToolStripButton39"
        Me.ToolStripButton39.Text = "Рельсы"
        '
        'ToolStripButton40
        '
        Me.ToolStripButton40.Enabled = False
        Me.ToolStripButton40.Name = "ToolStripButton40"
        Me.ToolStripButton40.Text = "Закладные"
        '
        'ToolStripButton41
        '
        Me.ToolStripButton41.Name = "ToolStripButton41"
        Me.ToolStripButton41.Text = "Перегородки"
        '
        'ToolStripButton42
        '
        Me.ToolStripButton42.Enabled = False
        Me.ToolStripButton42.Name = "ToolStripButton42"
        Me.ToolStripButton42.Text = "Сальники"
        '
        'ToolStripButton43
        '
        Me.ToolStripButton43.Name = "ToolStripButton43"
        Me.ToolStripButton43.Text = "Окна мет."
        '
        'ToolStripButton44
        '
        Me.ToolStripButton44.Enabled = False
        Me.ToolStripButton44.Name = "ToolStripButton44"
        Me.ToolStripButton44.Text = "Двери мет."
        '
        'ToolStripButton45
        '
        Me.ToolStripButton45.Name = "ToolStripButton45"
        Me.ToolStripButton45.Text = "Сварка"
        '
        'ToolStripButton46
        '
        Me.ToolStripButton46.Enabled = False
        Me.ToolStripButton46.Name = "ToolStripButton46"
        Me.ToolStripButton46.Text = "Сетки св."
        '
        'ToolStripButton47
        '
        Me.ToolStripButton47.Name = "ToolStripButton47"
        Me.ToolStripButton47.Text = "Трубы б/ш"
        '
        'ToolStripButton48
        '
        Me.ToolStripButton48.Enabled = False
        Me.ToolStripButton48.Name = "ToolStripButton48"
        Me.ToolStripButton48.Text = "Фольгоизол"
        '
        'ToolStripButton49
        '
        Me.ToolStripButton49.Name = "ToolStripButton49"
        Me.ToolStripButton49.Text = "Минплиты"
        '
        'ToolStripButton50
        '
        Me.ToolStripButton50.Enabled = False
        Me.ToolStripButton50.Name = "ToolStripButton50"
        Me.ToolStripButton50.Text = "Форматы"
        '
        'ToolStripButton51
        '
        Me.ToolStripButton51.Name = "ToolStripButton51"
        Me.ToolStripButton51.Text = "Плиты ФЛ"
        '
        'ToolStripButton52
        '
        Me.ToolStripButton52.Enabled = False
        Me.ToolStripButton52.Name = "ToolStripButton52"
        Me.ToolStripButton52.Text = "ФБС"
        '
        'ToolStripButton53
        '
        Me.ToolStripButton53.Name = "ToolStripButton53"
        Me.ToolStripButton53.Text = "Балки фунд."
        '
        'ToolStripButton54
        '
        Me.ToolStripButton54.Enabled = False
        Me.ToolStripButton54.Name = "ToolStripButton54"
        Me.ToolStripButton54.Text = "Блоки дыр."
        '
        'ToolStripButton55
        '
        Me.ToolStripButton55.Name = "ToolStripButton55"
        Me.ToolStripButton55.Text = "Плиты плоск."
        '
        'ToolStripButton56
        '
        Me.ToolStripButton56.Enabled = False
        Me.ToolStripButton56.Name = "ToolStripButton56"
        Me.ToolStripButton56.Text = "Плиты пуст."
        '
        'ToolStripButton57
        '
        Me.ToolStripButton57.Name = "ToolStripButton57"
        Me.ToolStripButton57.Text = "Плиты трот."
        '
        'ToolStripButton58
        '
        Me.ToolStripButton58.Enabled = False
        Me.ToolStripButton58.Name = "ToolStripButton58"
        Me.ToolStripButton58.Text = "Плиты кан."
        '
        'ToolStripButton59
        '
        Me.ToolStripButton59.Name = "ToolStripButton59"
        Me.ToolStripButton59.Text = "Сваи"
        '
        'ToolStripButton60
        '
        Me.ToolStripButton60.Enabled = False
        Me.ToolStripButton60.Name = "ToolStripButton60"
        Me.ToolStripButton60.Text = "Перемычки"
        '
        'ToolStripButton61
        '
        Me.ToolStripButton61.Name = "ToolStripButton61"
        Me.ToolStripButton61.Text = "Прогоны"
        '
        'ToolStripButton62
        '
        Me.ToolStripButton62.Enabled = False
        Me.ToolStripButton62.Name = "ToolStripButton62"
        Me.ToolStripButton62.Text = "Шпалы ж/б"
        '
        'ToolStripButton63
        '
        Me.ToolStripButton63.Name = "ToolStripButton63"
        Me.ToolStripButton63.Text = "Колодцы"
        '
        'ToolStripButton64
        '
        Me.ToolStripButton64.Enabled = False
        Me.ToolStripButton64.Name = "ToolStripButton64"
        Me.ToolStripButton64.Text = "Плиты ЛПС"
        '
        'ToolStripButton65
        '
        Me.ToolStripButton65.Name = "ToolStripButton65"
        Me.ToolStripButton65.Text = "Ступени"
        '
        'ToolStripButton66
        '
        Me.ToolStripButton66.Enabled = False
        Me.ToolStripButton66.Name = "ToolStripButton66"
        Me.ToolStripButton66.Text = "Цепи"
        '
        'ToolStripButton67
        '
        Me.ToolStripButton67.Name = "ToolStripButton67"
        Me.ToolStripButton67.Text = "Шпунт"
        '
        'ToolStripButton68
        '
        Me.ToolStripButton68.Enabled = False
        Me.ToolStripButton68.Name = "ToolStripButton68"
        Me.ToolStripButton68.Text = "Двери п/п"
        '
        'ToolStripButton69
        '
        Me.ToolStripButton69.Name = "ToolStripButton69"
        Me.ToolStripButton69.Text = "Двери 2.435"
        '
        'ToolStripButton70
        '
        Me.ToolStripButton70.Enabled = False
        Me.ToolStripButton70.Name = "ToolStripButton70"
        Me.ToolStripButton70.Text = "Блоки дер."
        '
        'ToolStripButton71
        '
        Me.ToolStripButton71.Name = "ToolStripButton71"
        Me.ToolStripButton71.Visible = False
        '
        'ToolStripButton72
        '
        Me.ToolStripButton72.Enabled = False
        Me.ToolStripButton72.Name = "ToolStripButton72"
        Me.ToolStripButton72.Text = "Окна дер."
        '
        'ToolStripButton73
        '
        Me.ToolStripButton73.Name = "ToolStripButton73"
        Me.ToolStripButton73.Visible = False
        '
        'ToolStripButton74
        '
        Me.ToolStripButton74.Enabled = False
        Me.ToolStripButton74.Name = "ToolStripButton74"
        Me.ToolStripButton74.Text = "Окна произв."
        '
        'ToolStripButton75
        '
        Me.ToolStripButton75.Name = "ToolStripButton75"
        Me.ToolStripButton75.Text = "Круг"
        '
        'ToolStripButton76
        '
        Me.ToolStripButton76.Enabled = False
        Me.ToolStripButton76.Name = "ToolStripButton76"
        Me.ToolStripButton76.Text = "Пров. арм."
        '
        'ToolStripButton77
        '
        Me.ToolStripButton77.Name = "ToolStripButton77"
        Me.ToolStripButton77.Text = "Проволока"
        '
        'ToolStripButton78
        '
        Me.ToolStripButton78.Enabled = False
        Me.ToolStripButton78.Name = "ToolStripButton78"
        Me.ToolStripButton78.Text = "Анкеры"
        '
        'ToolStripButton79
        '
        Me.ToolStripButton79.Name = "ToolStripButton79"
        Me.ToolStripButton79.Text = "Сетки плет."
        '
        'ToolStripButton80
        '
        Me.ToolStripButton80.Enabled = False
        Me.ToolStripButton80.Name = "ToolStripButton80"
        Me.ToolStripButton80.Text = "Люки каб."
        '
        'ToolStripButton81
        '
        Me.ToolStripButton81.Name = "ToolStripButton81"
        Me.ToolStripButton81.Text = "Люки смотр."
        '
        'ToolStripButton82
        '
        Me.ToolStripButton82.Enabled = False
        Me.ToolStripButton82.Name = "ToolStripButton82"
        Me.ToolStripButton82.Text = "Профиль Z"
        '
        'ToolStripButton83
        '
        Me.ToolStripButton83.Enabled = False
        Me.ToolStripButton83.Name = "ToolStripButton83"
        Me.ToolStripButton83.Text = "Подбор"
        '
        'ToolStripButton84
        '
        Me.ToolStripButton84.Enabled = False
        Me.ToolStripButton84.Name = "ToolStripButton84"
        Me.ToolStripButton84.Text = "Винты 6-гр."
        '
        'ToolStripButton85
        '
        Me.ToolStripButton85.Name = "ToolStripButton85"
        Me.ToolStripButton85.Text = "Гайки"
        '
        'ToolStripButton86
        '
        Me.ToolStripButton86.Enabled = False
        Me.ToolStripButton86.Name = "ToolStripButton86"
        Me.ToolStripButton86.Text = "Шайбы"
        '
        'ToolStripButton87
        '
        Me.ToolStripButton87.Name = "ToolStripButton87"
        Me.ToolStripButton87.Text = "Труба кв."
        '
        'ToolStripButton88
        '
        Me.ToolStripButton88.Enabled = False
        Me.ToolStripButton88.Name = "ToolStripButton88"
        Me.ToolStripButton88.Text = "Окна ал."
        '
        'ToolStripButton89
        '
        Me.ToolStripButton89.Name = "ToolStripButton89"
        Me.ToolStripButton89.Text = "Двери ал."
        '
        'ToolStripButton90
        '
        Me.ToolStripButton90.Enabled = False
        Me.ToolStripButton90.Name = "ToolStripButton90"
        Me.ToolStripButton90.Text = "Пленка"
        '
        'ToolStripButton91
        '
        Me.ToolStripButton91.Name = "ToolStripButton91"
        Me.ToolStripButton91.Text = "Бумага"
        '
        'ToolStripButton92
        '
        Me.ToolStripButton92.Enabled = False
        Me.ToolStripButton92.Name = "ToolStripButton92"
        Me.ToolStripButton92.Text = "Обл. ГКЛ"
        '
        'ToolStripButton93
        '
        Me.ToolStripButton93.Name = "ToolStripButton93"
        Me.ToolStripButton93.Text = "ГКЛ"
        '
        'ToolStripButton94
        '
        Me.ToolStripButton94.Enabled = False
        Me.ToolStripButton94.Name = "ToolStripButton94"
        Me.ToolStripButton94.Text = "Минвата"
        '
        'ToolStripButton95
        '
        Me.ToolStripButton95.Name = "ToolStripButton95"
        Me.ToolStripButton95.Text = "Фанера"
        '
        'ToolStripButton96
        '
        Me.ToolStripButton96.Enabled = False
        Me.ToolStripButton96.Name = "ToolStripButton96"
        Me.ToolStripButton96.Text = "Трубы а/ц"
        '
        'ToolStripButton97
        '
        Me.ToolStripButton97.Name = "ToolStripButton97"
        Me.ToolStripButton97.Text = "ГВЛ"
        '
        'ToolStripButton98
        '
        Me.ToolStripButton98.Enabled = False
        Me.ToolStripButton98.Name = "ToolStripButton98"
        Me.ToolStripButton98.Text = "ППС"
        '
        'ToolStripButton99
        '
        Me.ToolStripButton99.Name = "ToolStripButton99"
        Me.ToolStripButton99.Text = "ЭППС"
        '
        'ToolStripButton100
        '
        Me.ToolStripButton100.Enabled = False
        Me.ToolStripButton100.Name = "ToolStripButton100"
        Me.ToolStripButton100.Text = "Шпильки"
        '
        'ToolStripButton101
        '
        Me.ToolStripButton101.Name = "ToolStripButton101"
        Me.ToolStripButton101.Text = "Резина"
        '
        'ToolStripButton102
        '
        Me.ToolStripButton102.Enabled = False
        Me.ToolStripButton102.Name = "ToolStripButton102"
        Me.ToolStripButton102.Text = "Плиты трам."
        '
        'ToolStripButton103
        '
        Me.ToolStripButton103.Name = "ToolStripButton103"
        Me.ToolStripButton103.Text = "Двери ст."
        '
        'ToolStripButton104
        '
        Me.ToolStripButton104.Enabled = False
        Me.ToolStripButton104.Name = "ToolStripButton104"
        Me.ToolStripButton104.Text = "ДСП"
        '
        'ToolStripButton105
        '
        Me.ToolStripButton105.Name = "ToolStripButton105"
        Me.ToolStripButton105.Text = "Окна ПВХ"
        '
        'ToolStripButton106
        '
        Me.ToolStripButton106.Enabled = False
        Me.ToolStripButton106.Name = "ToolStripButton106"
        Me.ToolStripButton106.Text = "Двери ПВХ"
        '
        'ToolStripButton107
        '
        Me.ToolStripButton107.Name = "ToolStripButton107"
        Me.ToolStripButton107.Text = "Прокладки"
        '
        'ToolStripButton108
        '
        Me.ToolStripButton108.Enabled = False
        Me.ToolStripButton108.Name = "ToolStripButton108"
        Me.ToolStripButton108.Text = "Кирпич"
        '
        'ToolStripButton109
        '
        Me.ToolStripButton109.Name = "ToolStripButton109"
        Me.ToolStripButton109.Text = "Профиль замк."
        '
        'ToolStripButton110
        '
        Me.ToolStripButton110.Enabled = False
        Me.ToolStripButton110.Name = "ToolStripButton110"
        Me.ToolStripButton110.Text = "Крепеж ГКЛ"
        '
        'ToolStripButton111
        '
        Me.ToolStripButton111.Name = "ToolStripButton111"
        Me.ToolStripButton111.Text = "Рулонные"
        '
        'ToolStripButton112
        '
        Me.ToolStripButton112.Enabled = False
        Me.ToolStripButton112.Name = "ToolStripButton112"
        Me.ToolStripButton112.Text = "Гвозди"
        '
        'ToolStripButton113
        '
        Me.ToolStripButton113.Name = "ToolStripButton113"
        Me.ToolStripButton113.Text = "Огнеупоры"
        '
        'ToolStripButton114
        '
        Me.ToolStripButton114.Enabled = False
        Me.ToolStripButton114.Name = "ToolStripButton114"
        Me.ToolStripButton114.Text = "Барашки"
        '
        'ToolStripButton115
        '
        Me.ToolStripButton115.Name = "ToolStripButton115"
        Me.ToolStripButton115.Text = "Колючка"
        '
        'ToolStripButton116
        '
        Me.ToolStripButton116.Enabled = False
        Me.ToolStripButton116.Name = "ToolStripButton116"
        Me.ToolStripButton116.Text = "Сетки рифл."
        '
        'ToolStripButton117
        '
        Me.ToolStripButton117.Name = "ToolStripButton117"
        Me.ToolStripButton117.Text = "Огнеуп. общ."
        '
        'ToolStripButton118
        '
        Me.ToolStripButton118.Enabled = False
        Me.ToolStripButton118.Name = "ToolStripButton118"
        Me.ToolStripButton118.Text = "Петли"
        '
        'ToolStripButton119
        '
        Me.ToolStripButton119.Name = "ToolStripButton119"
        Me.ToolStripButton119.Text = "Пенька"
        '
        'ToolStripButton120
        '
        Me.ToolStripButton120.Enabled = False
        Me.ToolStripButton120.Name = "ToolStripButton120"
        Me.ToolStripButton120.Text = "Окна ал. 2"
        '
        'ToolStripButton121
        '
        Me.ToolStripButton121.Name = "ToolStripButton121"
        Me.ToolStripButton121.Text = "Двери ал. 2"
        '
        'ToolStripButton122
        '
        Me.ToolStripButton122.Enabled = False
        Me.ToolStripButton122.Name = "ToolStripButton122"
        Me.ToolStripButton122.Text = "Шамот"
        '
        'ToolStripButton123
        '
        Me.ToolStripButton123.Name = "ToolStripButton123"
        Me.ToolStripButton123.Text = "Шпалы дер."
        '
        'ToolStripButton124
        '
        Me.ToolStripButton124.Enabled = False
        Me.ToolStripButton124.Name = "ToolStripButton124"
        Me.ToolStripButton124.Text = "Арм. композ."
        '
        'ToolStripButton125
        '
        Me.ToolStripButton125.Name = "ToolStripButton125"
        Me.ToolStripButton125.Text = "Двери п/п 2"
        '
        'ToolStripButton126
        '
        Me.ToolStripButton126.Enabled = False
        Me.ToolStripButton126.Name = "ToolStripButton126"
        Me.ToolStripButton126.Text = "Панели 3-сл."
        '
        'ToolStripButton127
        '
        Me.ToolStripButton127.Name = "ToolStripButton127"
        Me.ToolStripButton127.Text = "Шпунт труб."
        '
        'of1
        '
        Me.of1.Name = "of1"
        Me.of1.Text = "Открыть..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'f1
        '
        Me.f1.Name = "f1"
        '
        'f2
        '
        Me.f2.Name = "f2"
        '
        'f3
        '
        Me.f3.Name = "f3"
        '
        'f4
        '
        Me.f4.Name = "f4"
        '
        'f5
        '
        Me.f5.Name = "f5"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb1, Me.tsb2, Me.tsb3, Me.tsb4, Me.tsb5, Me.tsb6, Me.tsb7, Me.tsb8, Me.tsb9, Me.tsb10, Me.tsb11, Me.tsb12, Me.tsb13})
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'tsb1
        '
        Me.tsb1.Name = "tsb1"
        Me.tsb1.Text = "1"
        '
        'tsb2
        '
        Me.tsb2.Name = "tsb2"
        Me.tsb2.Text = "2"
        '
        'tsb3
        '
        Me.tsb3.Name = "tsb3"
        Me.tsb3.Text = "3"
        '
        'tsb4
        '
        Me.tsb4.Name = "tsb4"
        Me.tsb4.Text = "4"
        '
        'tsb5
        '
        Me.tsb5.Name = "tsb5"
        Me.tsb5.Text = "5"
        '
        'tsb6
        '
        Me.tsb6.Name = "tsb6"
        Me.tsb6.Text = "6"
        '
        'tsb7
        '
        Me.tsb7.Name = "tsb7"
        Me.tsb7.Text = "7"
        '
        'tsb8
        '
        Me.tsb8.Name = "tsb8"
        Me.tsb8.Text = "8"
        '
        'tsb9
        '
        Me.tsb9.Name = "tsb9"
        Me.tsb9.Text = "9"
        '
        'tsb10
        '
        Me.tsb10.Name = "tsb10"
        Me.tsb10.Text = "10"
        '
        'tsb11
        '
        Me.tsb11.Name = "tsb11"
        Me.tsb11.Text = "11"
        '
        'tsb12
        '
        Me.tsb12.Name = "tsb12"
        Me.tsb12.Text = "12"
        '
        'tsb13
        '
        Me.tsb13.Name = "tsb13"
        Me.tsb13.Text = "13"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bolt, Me.shp, Me.ga, Me.sha, Me.vg, Me.vsh})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'bolt
        '
        Me.bolt.Checked = True
        Me.bolt.Name = "bolt"
        Me.bolt.Text = "Болты"
        '
        'shp
        '
        Me.shp.Name = "shp"
        Me.shp.Text = "Шпильки"
        '
        'ga
        '
        Me.ga.Name = "ga"
        Me.ga.Text = "Гайки"
        '
        'sha
        '
        Me.sha.Name = "sha"
        Me.sha.Text = "Шайбы"
        '
        'vg
        '
        Me.vg.Name = "vg"
        Me.vg.Text = "Вариант ВГ"
        '
        'vsh
        '
        Me.vsh.Name = "vsh"
        Me.vsh.Text = "Вариант ВШ"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.DBGrid2)
        Me.Frame2.Controls.Add(Me.dgv_upg)
        Me.Frame2.Controls.Add(Me.ListBox1)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.ComboBox1)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.ComboBox2)
        Me.Frame2.Controls.Add(Me.Button4)
        Me.Frame2.Controls.Add(Me.Button5)
        Me.Frame2.Controls.Add(Me.Button6)
        Me.Frame2.Controls.Add(Me.Button7)
        Me.Frame2.Controls.Add(Me.Button8)
        Me.Frame2.Controls.Add(Me.CheckBox1)
        Me.Frame2.Controls.Add(Me.Command11)
        Me.Frame2.Controls.Add(Me.Command13)
        Me.Frame2.Controls.Add(Me.Command14)
        Me.Frame2.Controls.Add(Me.P1)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Text4)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Text5)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Text6)
        Me.Frame2.Controls.Add(Me.Check1)
        Me.Frame2.Controls.Add(Me.Check3)
        Me.Frame2.Controls.Add(Me.Frame5)
        Me.Frame2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Frame2.Location = New System.Drawing.Point(0, 0)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(1100, 244)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Справочник"
        '
        'DBGrid2
        '
        Me.DBGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBGrid2.Location = New System.Drawing.Point(6, 19)
        Me.DBGrid2.Name = "DBGrid2"
        Me.DBGrid2.Size = New System.Drawing.Size(834, 219)
        Me.DBGrid2.TabIndex = 0
        '
        'dgv_upg
        '
        Me.dgv_upg.AllowUserToAddRows = False
        Me.dgv_upg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgv_upg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.dgv_upg.Location = New System.Drawing.Point(6, 19)
        Me.dgv_upg.Name = "dgv_upg"
        Me.dgv_upg.Size = New System.Drawing.Size(480, 219)
        Me.dgv_upg.TabIndex = 1
        Me.dgv_upg.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "Узел"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Ед. изм."
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Количество"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.HeaderText = "Доп. 1"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Доп. 2"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Тип"
        Me.Column6.Name = "Column6"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(492, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(250, 134)
        Me.ListBox1.TabIndex = 2
        Me.ListBox1.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(492, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Группа"
        Me.Label6.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(556, 159)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(186, 21)
        Me.ComboBox1.TabIndex = 4
        Me.ComboBox1.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(492, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 20)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Вид"
        Me.Label7.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(556, 186)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(186, 21)
        Me.ComboBox2.TabIndex = 6
        Me.ComboBox2.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(748, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(92, 24)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Добавить"
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(748, 47)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(92, 24)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "По узлам"
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(748, 75)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(92, 24)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "Общий"
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(748, 103)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(92, 24)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "По типам"
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(748, 131)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(92, 24)
        Me.Button8.TabIndex = 11
        Me.Button8.Text = "В спецификацию"
        Me.Button8.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(748, 159)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(92, 20)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "Заголовок"
        Me.CheckBox1.Visible = False
        '
        'Command11
        '
        Me.Command11.Location = New System.Drawing.Point(846, 19)
        Me.Command11.Name = "Command11"
        Me.Command11.Size = New System.Drawing.Size(78, 24)
        Me.Command11.TabIndex = 13
        Me.Command11.Text = "Болт"
        '
        'Command13
        '
        Me.Command13.Location = New System.Drawing.Point(926, 19)
        Me.Command13.Name = "Command13"
        Me.Command13.Size = New System.Drawing.Size(78, 24)
        Me.Command13.TabIndex = 14
        Me.Command13.Text = "Шпилька"
        '
        'Command14
        '
        Me.Command14.Location = New System.Drawing.Point(1006, 19)
        Me.Command14.Name = "Command14"
        Me.Command14.Size = New System.Drawing.Size(78, 24)
        Me.Command14.TabIndex = 15
        Me.Command14.Text = "Гайка"
        '
        'P1
        '
        Me.P1.Location = New System.Drawing.Point(846, 47)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(70, 70)
        Me.P1.TabIndex = 16
        Me.P1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(922, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "A"
        Me.Label1.Visible = False
        '
        'Text4
        '
        Me.Text4.Location = New System.Drawing.Point(940, 47)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(60, 20)
        Me.Text4.TabIndex = 18
        Me.Text4.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(922, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "B"
        Me.Label2.Visible = False
        '
        'Text5
        '
        Me.Text5.Location = New System.Drawing.Point(940, 70)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(60, 20)
        Me.Text5.TabIndex = 20
        Me.Text5.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(922, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "C"
        Me.Label3.Visible = False
        '
        'Text6
        '
        Me.Text6.Location = New System.Drawing.Point(940, 93)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(60, 20)
        Me.Text6.TabIndex = 22
        Me.Text6.Visible = False
        '
        'Check1
        '
        Me.Check1.Location = New System.Drawing.Point(846, 120)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(240, 20)
        Me.Check1.TabIndex = 23
        Me.Check1.Text = "Количество по шагу"
        Me.Check1.Visible = False
        '
        'Check3
        '
        Me.Check3.Location = New System.Drawing.Point(846, 140)
        Me.Check3.Name = "Check3"
        Me.Check3.Size = New System.Drawing.Size(240, 20)
        Me.Check3.TabIndex = 24
        Me.Check3.Text = "Длина MIN-MAX"
        Me.Check3.Visible = False
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.Check2)
        Me.Frame5.Controls.Add(Me.Combo2)
        Me.Frame5.Controls.Add(Me.Button2)
        Me.Frame5.Controls.Add(Me.Label5)
        Me.Frame5.Controls.Add(Me.Line54)
        Me.Frame5.Location = New System.Drawing.Point(846, 160)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(244, 78)
        Me.Frame5.TabIndex = 25
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Марка стали"
        Me.Frame5.Visible = False
        '
        'Check2
        '
        Me.Check2.Location = New System.Drawing.Point(6, 14)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(230, 20)
        Me.Check2.TabIndex = 0
        Me.Check2.Text = "Марка стали в наименовании"
        '
        'Combo2
        '
        Me.Combo2.Enabled = False
        Me.Combo2.Location = New System.Drawing.Point(6, 35)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(200, 21)
        Me.Combo2.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(210, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "?"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(230, 14)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Особая марка стали"
        Me.Label5.Visible = False
        '
        'Line54
        '
        Me.Line54.BackColor = System.Drawing.SystemColors.ControlText
        Me.Line54.Location = New System.Drawing.Point(6, 73)
        Me.Line54.Name = "Line54"
        Me.Line54.Size = New System.Drawing.Size(230, 1)
        Me.Line54.TabIndex = 4
        Me.Line54.Visible = False
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Frame12)
        Me.Frame1.Controls.Add(Me.List3)
        Me.Frame1.Controls.Add(Me.Command16)
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Controls.Add(Me.DBGrid1)
        Me.Frame1.Controls.Add(Me.Frame4)
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frame1.Location = New System.Drawing.Point(0, 244)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(1100, 380)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Спецификация"
        '
        'Frame12
        '
        Me.Frame12.Controls.Add(Me.Text15)
        Me.Frame12.Controls.Add(Me.Command29)
        Me.Frame12.Location = New System.Drawing.Point(20, 40)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Size = New System.Drawing.Size(260, 56)
        Me.Frame12.TabIndex = 0
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Ответный ключ"
        Me.Frame12.Visible = False
        '
        'Text15
        '
        Me.Text15.Location = New System.Drawing.Point(6, 22)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(160, 20)
        Me.Text15.TabIndex = 0
        '
        'Command29
        '
        Me.Command29.Location = New System.Drawing.Point(172, 20)
        Me.Command29.Name = "Command29"
        Me.Command29.Size = New System.Drawing.Size(80, 24)
        Me.Command29.TabIndex = 1
        Me.Command29.Text = "Ввод"
        '
        'List3
        '
        Me.List3.Location = New System.Drawing.Point(300, 40)
        Me.List3.Name = "List3"
        Me.List3.Size = New System.Drawing.Size(440, 199)
        Me.List3.TabIndex = 1
        Me.List3.Visible = False
        '
        'Command16
        '
        Me.Command16.Location = New System.Drawing.Point(660, 242)
        Me.Command16.Name = "Command16"
        Me.Command16.Size = New System.Drawing.Size(80, 24)
        Me.Command16.TabIndex = 2
        Me.Command16.Text = "Закрыть"
        Me.Command16.Visible = False
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Image1)
        Me.Frame3.Location = New System.Drawing.Point(550, 19)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(290, 250)
        Me.Frame3.TabIndex = 3
        Me.Frame3.TabStop = False
        Me.Frame3.Visible = False
        '
        'Image1
        '
        Me.Image1.Location = New System.Drawing.Point(6, 18)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(278, 226)
        Me.Image1.TabIndex = 0
        '
        'DBGrid1
        '
        Me.DBGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.DBGrid1.Location = New System.Drawing.Point(6, 19)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(834, 355)
        Me.DBGrid1.TabIndex = 4
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "марка"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 55
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "обозначение"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "наименование"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 240
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "количество"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 65
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "масса ед, кг"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 65
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "примечание"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "A"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 40
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "B"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 40
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "C"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 40
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Тип"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 35
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Command4)
        Me.Frame4.Controls.Add(Me.Command5)
        Me.Frame4.Controls.Add(Me.Command12)
        Me.Frame4.Controls.Add(Me.Command1)
        Me.Frame4.Controls.Add(Me.Command2)
        Me.Frame4.Controls.Add(Me.Command3)
        Me.Frame4.Controls.Add(Me.Command6)
        Me.Frame4.Controls.Add(Me.Command7)
        Me.Frame4.Controls.Add(Me.Command15)
        Me.Frame4.Controls.Add(Me.Button1)
        Me.Frame4.Controls.Add(Me.Command9)
        Me.Frame4.Controls.Add(Me.Command10)
        Me.Frame4.Controls.Add(Me.Command8)
        Me.Frame4.Location = New System.Drawing.Point(846, 19)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(246, 134)
        Me.Frame4.TabIndex = 5
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Строки"
        '
        'Command4
        '
        Me.Command4.Location = New System.Drawing.Point(6, 18)
        Me.Command4.Name = "Command4"
        Me.Command4.Size = New System.Drawing.Size(76, 24)
        Me.Command4.TabIndex = 0
        Me.Command4.Text = " 1.."
        '
        'Command5
        '
        Me.Command5.Location = New System.Drawing.Point(86, 18)
        Me.Command5.Name = "Command5"
        Me.Command5.Size = New System.Drawing.Size(76, 24)
        Me.Command5.TabIndex = 1
        Me.Command5.Text = ".. 1"
        '
        'Command12
        '
        Me.Command12.Location = New System.Drawing.Point(166, 18)
        Me.Command12.Name = "Command12"
        Me.Command12.Size = New System.Drawing.Size(76, 24)
        Me.Command12.TabIndex = 2
        Me.Command12.Text = "Колонки"
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(6, 46)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(76, 24)
        Me.Command1.TabIndex = 3
        Me.Command1.Text = "Копировать"
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(86, 46)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(76, 24)
        Me.Command2.TabIndex = 4
        Me.Command2.Text = "Вставить"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(166, 46)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(76, 24)
        Me.Command3.TabIndex = 5
        Me.Command3.Text = "Отменить"
        '
        'Command6
        '
        Me.Command6.Location = New System.Drawing.Point(6, 74)
        Me.Command6.Name = "Command6"
        Me.Command6.Size = New System.Drawing.Size(76, 24)
        Me.Command6.TabIndex = 6
        Me.Command6.Text = "Тоннаж"
        '
        'Command7
        '
        Me.Command7.Location = New System.Drawing.Point(86, 74)
        Me.Command7.Name = "Command7"
        Me.Command7.Size = New System.Drawing.Size(76, 24)
        Me.Command7.TabIndex = 7
        Me.Command7.Text = "Совпад."
        '
        'Command15
        '
        Me.Command15.Location = New System.Drawing.Point(166, 74)
        Me.Command15.Name = "Command15"
        Me.Command15.Size = New System.Drawing.Size(76, 24)
        Me.Command15.TabIndex = 8
        Me.Command15.Text = "Обрезь"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 24)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Диаметр"
        '
        'Command9
        '
        Me.Command9.Location = New System.Drawing.Point(86, 102)
        Me.Command9.Name = "Command9"
        Me.Command9.Size = New System.Drawing.Size(76, 24)
        Me.Command9.TabIndex = 10
        Me.Command9.Text = "Общие"
        '
        'Command10
        '
        Me.Command10.Location = New System.Drawing.Point(166, 102)
        Me.Command10.Name = "Command10"
        Me.Command10.Size = New System.Drawing.Size(76, 24)
        Me.Command10.TabIndex = 11
        Me.Command10.Text = "Путь ГОСТ"
        '
        'Command8
        '
        Me.Command8.Name = "Command8"
        Me.Command8.TabIndex = 12
        Me.Command8.Visible = False
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(846, 159)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(200, 200)
        Me.Picture1.TabIndex = 6
        '
        '_Text1_0
        '
        Me._Text1_0.Name = "_Text1_0"
        Me._Text1_0.TabIndex = 2
        Me._Text1_0.Visible = False
        '
        '_Text1_1
        '
        Me._Text1_1.Name = "_Text1_1"
        Me._Text1_1.TabIndex = 3
        Me._Text1_1.Visible = False
        '
        '_Text1_2
        '
        Me._Text1_2.Name = "_Text1_2"
        Me._Text1_2.TabIndex = 4
        Me._Text1_2.Visible = False
        '
        '_Text1_3
        '
        Me._Text1_3.Name = "_Text1_3"
        Me._Text1_3.TabIndex = 5
        Me._Text1_3.Visible = False
        '
        '_Text1_4
        '
        Me._Text1_4.Name = "_Text1_4"
        Me._Text1_4.TabIndex = 6
        Me._Text1_4.Visible = False
        '
        '_Text1_5
        '
        Me._Text1_5.Name = "_Text1_5"
        Me._Text1_5.TabIndex = 7
        Me._Text1_5.Visible = False
        '
        '_Text1_6
        '
        Me._Text1_6.Name = "_Text1_6"
        Me._Text1_6.TabIndex = 8
        Me._Text1_6.Visible = False
        '
        '_Text1_7
        '
        Me._Text1_7.Name = "_Text1_7"
        Me._Text1_7.TabIndex = 9
        Me._Text1_7.Visible = False
        '
        '_Text1_8
        '
        Me._Text1_8.Name = "_Text1_8"
        Me._Text1_8.TabIndex = 10
        Me._Text1_8.Visible = False
        '
        '_Text1_9
        '
        Me._Text1_9.Name = "_Text1_9"
        Me._Text1_9.TabIndex = 11
        Me._Text1_9.Visible = False
        '
        '_Text1_10
        '
        Me._Text1_10.Name = "_Text1_10"
        Me._Text1_10.TabIndex = 12
        Me._Text1_10.Visible = False
        '
        '_Text1_11
        '
        Me._Text1_11.Name = "_Text1_11"
        Me._Text1_11.TabIndex = 13
        Me._Text1_11.Visible = False
        '
        '_Text1_12
        '
        Me._Text1_12.Name = "_Text1_12"
        Me._Text1_12.TabIndex = 14
        Me._Text1_12.Visible = False
        '
        '_Text1_13
        '
        Me._Text1_13.Name = "_Text1_13"
        Me._Text1_13.TabIndex = 15
        Me._Text1_13.Visible = False
        '
        '_Text1_14
        '
        Me._Text1_14.Name = "_Text1_14"
        Me._Text1_14.TabIndex = 16
        Me._Text1_14.Visible = False
        '
        '_Text1_15
        '
        Me._Text1_15.Name = "_Text1_15"
        Me._Text1_15.TabIndex = 17
        Me._Text1_15.Visible = False
        '
        '_Text1_16
        '
        Me._Text1_16.Name = "_Text1_16"
        Me._Text1_16.TabIndex = 18
        Me._Text1_16.Visible = False
        '
        '_Text1_17
        '
        Me._Text1_17.Name = "_Text1_17"
        Me._Text1_17.TabIndex = 19
        Me._Text1_17.Visible = False
        '
        '_Text2_0
        '
        Me._Text2_0.Name = "_Text2_0"
        Me._Text2_0.TabIndex = 20
        Me._Text2_0.Visible = False
        '
        '_Text2_1
        '
        Me._Text2_1.Name = "_Text2_1"
        Me._Text2_1.TabIndex = 21
        Me._Text2_1.Visible = False
        '
        '_Text2_2
        '
        Me._Text2_2.Name = "_Text2_2"
        Me._Text2_2.TabIndex = 22
        Me._Text2_2.Visible = False
        '
        'Text3
        '
        Me.Text3.Name = "Text3"
        Me.Text3.TabIndex = 23
        Me.Text3.Visible = False
        '
        'Text14
        '
        Me.Text14.Name = "Text14"
        Me.Text14.TabIndex = 24
        Me.Text14.Visible = False
        '
        'File1
        '
        Me.File1.Name = "File1"
        Me.File1.TabIndex = 25
        Me.File1.Visible = False
        '
        'Dir1
        '
        Me.Dir1.Name = "Dir1"
        Me.Dir1.TabIndex = 26
        Me.Dir1.Visible = False
        '
        'cboHKey
        '
        Me.cboHKey.Items.AddRange(New Object() {"HKEY_CLASSES_ROOT", "HKEY_CURRENT_USER", "HKEY_LOCAL_MACHINE", "HKEY_USERS", "HKEY_CURRENT_CONFIG"})
        Me.cboHKey.Name = "cboHKey"
        Me.cboHKey.TabIndex = 27
        Me.cboHKey.Visible = False
        '
        'txtKey
        '
        Me.txtKey.Name = "txtKey"
        Me.txtKey.TabIndex = 28
        Me.txtKey.Visible = False
        '
        'txtSubkey
        '
        Me.txtSubkey.Name = "txtSubkey"
        Me.txtSubkey.TabIndex = 29
        Me.txtSubkey.Visible = False
        '
        'lblValue
        '
        Me.lblValue.Name = "lblValue"
        Me.lblValue.TabIndex = 30
        Me.lblValue.Visible = False
        '
        'dgv1
        '
        Me.dgv1.Name = "dgv1"
        Me.dgv1.TabIndex = 31
        Me.dgv1.Visible = False
        '
        'list_u0
        '
        Me.list_u0.Name = "list_u0"
        Me.list_u0.TabIndex = 32
        Me.list_u0.Visible = False
        '
        'list_u1
        '
        Me.list_u1.Name = "list_u1"
        Me.list_u1.TabIndex = 33
        Me.list_u1.Visible = False
        '
        'list_u2
        '
        Me.list_u2.Name = "list_u2"
        Me.list_u2.TabIndex = 34
        Me.list_u2.Visible = False
        '
        'list_u3
        '
        Me.list_u3.Name = "list_u3"
        Me.list_u3.TabIndex = 35
        Me.list_u3.Visible = False
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 36
        Me.Label4.Visible = False
        '
        'List1
        '
        Me.List1.Name = "List1"
        Me.List1.Sorted = True
        Me.List1.TabIndex = 37
        Me.List1.Visible = False
        '
        'List2
        '
        Me.List2.Name = "List2"
        Me.List2.Sorted = True
        Me.List2.TabIndex = 38
        Me.List2.Visible = False
        '
        'Line3
        '
        Me.Line3.Name = "Line3"
        Me.Line3.TabIndex = 39
        Me.Line3.Visible = False
        '
        'Line6
        '
        Me.Line6.Name = "Line6"
        Me.Line6.TabIndex = 40
        Me.Line6.Visible = False
        '
        'Line7
        '
        Me.Line7.Name = "Line7"
        Me.Line7.TabIndex = 41
        Me.Line7.Visible = False
        '
        'Line8
        '
        Me.Line8.Name = "Line8"
        Me.Line8.TabIndex = 42
        Me.Line8.Visible = False
        '
        'Line9
        '
        Me.Line9.Name = "Line9"
        Me.Line9.TabIndex = 43
        Me.Line9.Visible = False
        '
        'Line10
        '
        Me.Line10.Name = "Line10"
        Me.Line10.TabIndex = 44
        Me.Line10.Visible = False
        '
        'Line11
        '
        Me.Line11.Name = "Line11"
        Me.Line11.TabIndex = 45
        Me.Line11.Visible = False
        '
        'Line14
        '
        Me.Line14.Name = "Line14"
        Me.Line14.TabIndex = 46
        Me.Line14.Visible = False
        '
        'Line16
        '
        Me.Line16.Name = "Line16"
        Me.Line16.TabIndex = 47
        Me.Line16.Visible = False
        '
        'Line18
        '
        Me.Line18.Name = "Line18"
        Me.Line18.TabIndex = 48
        Me.Line18.Visible = False
        '
        'Line19
        '
        Me.Line19.Name = "Line19"
        Me.Line19.TabIndex = 49
        Me.Line19.Visible = False
        '
        'Line21
        '
        Me.Line21.Name = "Line21"
        Me.Line21.TabIndex = 50
        Me.Line21.Visible = False
        '
        'Line22
        '
        Me.Line22.Name = "Line22"
        Me.Line22.TabIndex = 51
        Me.Line22.Visible = False
        '
        'Line23
        '
        Me.Line23.Name = "Line23"
        Me.Line23.TabIndex = 52
        Me.Line23.Visible = False
        '
        'Line24
        '
        Me.Line24.Name = "Line24"
        Me.Line24.TabIndex = 53
        Me.Line24.Visible = False
        '
        'Line25
        '
        Me.Line25.Name = "Line25"
        Me.Line25.TabIndex = 54
        Me.Line25.Visible = False
        '
        'Line31
        '
        Me.Line31.Name = "Line31"
        Me.Line31.TabIndex = 55
        Me.Line31.Visible = False
        '
        'Line51
        '
        Me.Line51.Name = "Line51"
        Me.Line51.TabIndex = 56
        Me.Line51.Visible = False
        Me.Text1.SetIndex(Me._Text1_0, CType(0, Short))
        Me.Text1.SetIndex(Me._Text1_1, CType(1, Short))
        Me.Text1.SetIndex(Me._Text1_2, CType(2, Short))
        Me.Text1.SetIndex(Me._Text1_3, CType(3, Short))
        Me.Text1.SetIndex(Me._Text1_4, CType(4, Short))
        Me.Text1.SetIndex(Me._Text1_5, CType(5, Short))
        Me.Text1.SetIndex(Me._Text1_6, CType(6, Short))
        Me.Text1.SetIndex(Me._Text1_7, CType(7, Short))
        Me.Text1.SetIndex(Me._Text1_8, CType(8, Short))
        Me.Text1.SetIndex(Me._Text1_9, CType(9, Short))
        Me.Text1.SetIndex(Me._Text1_10, CType(10, Short))
        Me.Text1.SetIndex(Me._Text1_11, CType(11, Short))
        Me.Text1.SetIndex(Me._Text1_12, CType(12, Short))
        Me.Text1.SetIndex(Me._Text1_13, CType(13, Short))
        Me.Text1.SetIndex(Me._Text1_14, CType(14, Short))
        Me.Text1.SetIndex(Me._Text1_15, CType(15, Short))
        Me.Text1.SetIndex(Me._Text1_16, CType(16, Short))
        Me.Text1.SetIndex(Me._Text1_17, CType(17, Short))
        Me.Text2.SetIndex(Me._Text2_0, CType(0, Short))
        Me.Text2.SetIndex(Me._Text2_1, CType(1, Short))
        Me.Text2.SetIndex(Me._Text2_2, CType(2, Short))
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(1100, 900)
        Me.Controls.Add(Me._Text1_0)
        Me.Controls.Add(Me._Text1_1)
        Me.Controls.Add(Me._Text1_2)
        Me.Controls.Add(Me._Text1_3)
        Me.Controls.Add(Me._Text1_4)
        Me.Controls.Add(Me._Text1_5)
        Me.Controls.Add(Me._Text1_6)
        Me.Controls.Add(Me._Text1_7)
        Me.Controls.Add(Me._Text1_8)
        Me.Controls.Add(Me._Text1_9)
        Me.Controls.Add(Me._Text1_10)
        Me.Controls.Add(Me._Text1_11)
        Me.Controls.Add(Me._Text1_12)
        Me.Controls.Add(Me._Text1_13)
        Me.Controls.Add(Me._Text1_14)
        Me.Controls.Add(Me._Text1_15)
        Me.Controls.Add(Me._Text1_16)
        Me.Controls.Add(Me._Text1_17)
        Me.Controls.Add(Me._Text2_0)
        Me.Controls.Add(Me._Text2_1)
        Me.Controls.Add(Me._Text2_2)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Text14)
        Me.Controls.Add(Me.File1)
        Me.Controls.Add(Me.Dir1)
        Me.Controls.Add(Me.cboHKey)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.txtSubkey)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.dgv1)
        Me.Controls.Add(Me.list_u0)
        Me.Controls.Add(Me.list_u1)
        Me.Controls.Add(Me.list_u2)
        Me.Controls.Add(Me.list_u3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me.Line14)
        Me.Controls.Add(Me.Line16)
        Me.Controls.Add(Me.Line18)
        Me.Controls.Add(Me.Line19)
        Me.Controls.Add(Me.Line21)
        Me.Controls.Add(Me.Line22)
        Me.Controls.Add(Me.Line23)
        Me.Controls.Add(Me.Line24)
        Me.Controls.Add(Me.Line25)
        Me.Controls.Add(Me.Line31)
        Me.Controls.Add(Me.Line51)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MainMenu1)
        Me.MainMenuStrip = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZENMETRO-Спецификация - ()"
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_upg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame12.ResumeLayout(False)
        Me.Frame12.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
