Option Strict Off
Option Explicit On
''' <summary>
''' Order options for general-purpose wire (ГОСТ 3282-74), read by Form1.prov after OK has enabled
''' Form1 again. The light or black surface belongs to heat-treated wire without coating (Frame7),
''' the mechanical group to untreated wire (Frame6) and the zinc class to coated wire (Frame4);
''' prov adds a frame's code only while that frame is enabled.
''' </summary>
Friend Class Form8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hidden, not closed, so prov still reads the choices of this instance after the wait. The
    ''' frames are set from the choices first, because prov enables all three after Show.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        pravila()
        Me.Visible = False
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    Private Sub Form8_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.Activate()
    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        If eventSender.Checked Then pravila()
    End Sub

    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        If eventSender.Checked Then pravila()
    End Sub

    ''' <summary>
    ''' Heat-treated (Option1(0)) uncoated (Option2(0)) wire is light or black; untreated wire
    ''' (Option1(1)) has a mechanical group; zinc-coated wire (Option2(1)) has a coating class.
    ''' </summary>
    Private Sub pravila()
        Frame7.Enabled = Option1(0).Checked And Option2(0).Checked
        Frame6.Enabled = Option1(1).Checked
        Frame4.Enabled = Option2(1).Checked
    End Sub
End Class
