Option Strict Off
Option Explicit On

''' <summary>
''' Keeps the thermal-class radio buttons in step with the construction and glass choices while
''' automatic mode is on. Option2 holds both groups: indices 0–2 are construction variants and 3–4
''' are glass types, kept as separate radio groups by their group boxes. Any change there calls ch,
''' which looks up the class. A class picked by hand turns automatic mode off.
''' </summary>
Friend Class Form7
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Is 1 only while ch runs, so Option3_CheckedChanged can tell class changes made by code from
	''' the user's clicks.
	''' </summary>
	Dim ich As Short
	
	
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		ich = 1
		ch()
		ich = 0
	End Sub
	
	Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
		If Check2.CheckState = 0 Then
			Text3.Visible = False
			Label3.Visible = False
		End If
		If Check2.CheckState = 1 Then
			Text3.Visible = True
			Label3.Visible = True
		End If
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' Hiding does not raise FormClosed, so Form1 is re-enabled here as well.
		Me.Visible = False
		
		Form1.Enabled = True
		Form1.Activate()
		
	End Sub
	
	Private Sub Form7_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		If Check2.CheckState = 0 Then
			Text3.Visible = False
			Label3.Visible = False
		End If
		If Check2.CheckState = 1 Then
			Text3.Visible = True
			Label3.Visible = True
		End If
	End Sub
	
	Private Sub Form7_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = Option2.GetIndex(eventSender)
			ich = 1
			ch()
			ich = 0
		End If
	End Sub
	
	Private Sub ch()
		If Check1.CheckState = 0 Then
			Exit Sub
		End If
		' Each test pairs a construction with a glass type; for example, Option2(2) with
		' Option2(4) selects Option3(6).
		If Option2(0).Checked And Option2(4).Checked Then
			Option3(8).Checked = True
		End If
		If Option2(0).Checked And Option2(3).Checked Then
			Option3(5).Checked = True
		End If
		If Option2(1).Checked And Option2(4).Checked Then
			Option3(8).Checked = True
		End If
		If Option2(1).Checked And Option2(3).Checked Then
			Option3(5).Checked = True
		End If
		If Option2(2).Checked And Option2(4).Checked Then
			Option3(6).Checked = True
		End If
		If Option2(2).Checked And Option2(3).Checked Then
			Option3(4).Checked = True
		End If
	End Sub
	
	Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = Option3.GetIndex(eventSender)
			If ich = 1 Then
				Exit Sub
			End If
			' A manual pick unchecks Check1. Check1_CheckStateChanged then runs ch, which exits at
			' once.
			Check1.CheckState = 0
		End If
	End Sub
End Class
