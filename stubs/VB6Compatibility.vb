' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 upgrade library, absent under Mono).
' Only the members that Spec calls: the control arrays, the file and folder list boxes and the
' Support functions, each computing its real result.
Imports System.ComponentModel
Imports System.Collections.Generic

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>Keeps controls of one kind under an index and raises their events with the control as sender.</summary>
    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly items As New SortedDictionary(Of Short, T)

        Protected Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return items(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            items(Index) = o
            HookUpEvents(o)
        End Sub

        Public Function GetIndex(ByVal o As Object) As Short
            For Each pair As KeyValuePair(Of Short, T) In items
                If pair.Value Is o Then Return pair.Key
            Next
            Return -1
        End Function

        Protected Overridable Sub HookUpEvents(ByVal o As T)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)

        ''' <summary>
        ''' Only CheckedChanged is forwarded in this stub; the compatibility library's
        ''' RadioButtonArray also raises the radio buttons' other events, such as Click.
        ''' </summary>
        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpEvents(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' This stub's TextBoxArray hooks no events at all, unlike the library's, which forwards the
    ''' text boxes' events such as TextChanged and KeyPress.
    ''' </summary>
    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>Lists the files of Path that match Pattern (several patterns split by ';').</summary>
    Public Class FileListBox
        Inherits ListBox

        Private _path As String = System.IO.Directory.GetCurrentDirectory()
        Private _pattern As String = "*.*"

        Public Property Path() As String
            Get
                Return _path
            End Get
            Set(ByVal value As String)
                _path = value
                Refresh()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return _pattern
            End Get
            Set(ByVal value As String)
                _pattern = value
                Refresh()
            End Set
        End Property

        Public Overrides Sub Refresh()
            Items.Clear()
            If System.IO.Directory.Exists(_path) Then
                For Each p As String In _pattern.Split(";"c)
                    For Each f As String In System.IO.Directory.GetFiles(_path, p.Trim())
                        Items.Add(System.IO.Path.GetFileName(f))
                    Next
                Next
            End If
            MyBase.Refresh()
        End Sub
    End Class

    ''' <summary>The folder list box that Form1 holds (nothing sets its folder).</summary>
    Public Class DirListBox
        Inherits ListBox
    End Class

    Public Module Support
        ' VB6 measured in twips: 1440 to the inch.
        Private Function Dpi(ByVal x As Boolean) As Single
            Using g As Drawing.Graphics = Drawing.Graphics.FromHwnd(IntPtr.Zero)
                Return If(x, g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function TwipsPerPixelX() As Single
            Return 1440.0F / Dpi(True)
        End Function

        Public Function TwipsPerPixelY() As Single
            Return 1440.0F / Dpi(False)
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixelX()
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixelY()
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixelX()
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixelY()
        End Function

        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function

        Public Function GetItemString(ByVal LB As ListControl, ByVal Index As Integer) As String
            Return CStr(CallByName(LB, "Items", CallType.Get)(Index))
        End Function

        Public Sub SetItemString(ByVal LB As ListControl, ByVal Index As Integer, ByVal Item As String)
            CallByName(LB, "Items", CallType.Get)(Index) = Item
        End Sub
    End Module
End Namespace
