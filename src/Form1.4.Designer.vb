Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents m_uzli As ToolStripMenuItem
    Friend WithEvents m_upg As ToolStripMenuItem
    Friend WithEvents m_upv As ToolStripMenuItem
    Friend WithEvents m_ukr As ToolStripMenuItem
    Friend WithEvents m_ukm As ToolStripMenuItem
    Friend WithEvents m_upg_p As ToolStripMenuItem
    Friend WithEvents m_upv_p As ToolStripMenuItem
    Friend WithEvents m_lmax As ToolStripMenuItem
    Friend WithEvents m_param As ToolStripMenuItem

    Friend WithEvents m_p1 As ToolStripMenuItem
    Friend WithEvents m_p2 As ToolStripMenuItem
    Friend WithEvents m_p3 As ToolStripMenuItem
    Friend WithEvents m_p4 As ToolStripMenuItem
    Friend WithEvents m_p5 As ToolStripMenuItem
    Friend WithEvents m_p6 As ToolStripMenuItem
    Friend WithEvents m_p7 As ToolStripMenuItem
    Friend WithEvents m_p8 As ToolStripMenuItem
    Friend WithEvents m_p9 As ToolStripMenuItem
    Friend WithEvents m_p10 As ToolStripMenuItem
    Friend WithEvents m_p11 As ToolStripMenuItem
    Friend WithEvents m_p12 As ToolStripMenuItem
    Friend WithEvents m_p13 As ToolStripMenuItem
    Friend WithEvents m_p14 As ToolStripMenuItem
    Friend WithEvents m_p15 As ToolStripMenuItem
    Friend WithEvents m_p16 As ToolStripMenuItem
    Friend WithEvents m_p17 As ToolStripMenuItem
    Friend WithEvents m_p18 As ToolStripMenuItem
    Friend WithEvents m_p19 As ToolStripMenuItem
    Friend WithEvents m_p20 As ToolStripMenuItem

    Friend WithEvents m_ukp As ToolStripMenuItem
    Friend WithEvents m_gsu_ukp As ToolStripMenuItem
    Friend WithEvents ToolStripButton126 As ToolStripButton
    Friend WithEvents m_gsu_upl As ToolStripMenuItem
    Friend WithEvents m_gsu_uns As ToolStripMenuItem
    Friend WithEvents m_upl As ToolStripMenuItem
    Friend WithEvents m_uns As ToolStripMenuItem
    Friend WithEvents ToolStripButton127 As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents m_to_txt As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents m_proxy As ToolStripMenuItem
    Friend WithEvents m_save_rezerv As ToolStripMenuItem
    Friend WithEvents m_save_r0 As ToolStripMenuItem
    Friend WithEvents m_save_r1 As ToolStripMenuItem
    Friend WithEvents m_save_r2 As ToolStripMenuItem
    Friend WithEvents m_save_r3 As ToolStripMenuItem
    Friend WithEvents m_save_r4 As ToolStripMenuItem
    Friend WithEvents m_save_r5 As ToolStripMenuItem
    Friend WithEvents m_save_r6 As ToolStripMenuItem
    Friend WithEvents m_save_r7 As ToolStripMenuItem
End Class
