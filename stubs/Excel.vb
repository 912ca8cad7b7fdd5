' Stand-in for Microsoft.Office.Interop.Excel (Excel through COM, not to be had here).
' Only the members that Spec calls (m_gsu1): the workbook is read from the real .xlsx file through
' the ExcelDataReader package; a cell gives what Excel gives: Nothing when empty, else its value.
Imports System.Collections.Generic
Imports ExcelDataReader

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>The sheets of the workbook opened last.</summary>
        Public ReadOnly Property Sheets As Sheets
            Get
                Return Workbooks.opened(Workbooks.opened.Count - 1)
            End Get
        End Property

        ''' <summary>Ends this Excel: its open workbooks are closed.</summary>
        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly opened As New List(Of Sheets)

        ''' <summary>Reads every sheet of the workbook, row by row from row 1 and column A.</summary>
        Public Sub Open(ByVal Filename As String)
            Dim sh As New Sheets
            Using st As System.IO.Stream = System.IO.File.Open(Filename, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                Using rd As IExcelDataReader = ExcelReaderFactory.CreateReader(st)
                    Do
                        Dim ws As New Worksheet With {.Name = rd.Name}
                        Do While rd.Read()
                            Dim row(rd.FieldCount - 1) As Object
                            rd.GetValues(row)
                            ws.rows.Add(row)
                        Loop
                        sh.items.Add(ws)
                    Loop While rd.NextResult()
                End Using
            End Using
            opened.Add(sh)
        End Sub

        Public Sub Close()
            opened.Clear()
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly items As New List(Of Worksheet)

        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        ''' <summary>Sheet by its 1-based position.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                Return items(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Property Name As String
        Friend ReadOnly rows As New List(Of Object())

        ''' <summary>One cell by its address, e.g. "C1" or "AB12".</summary>
        Public Function Range(ByVal Cell1 As Object) As Range
            Dim s As String = UCase(CStr(Cell1))
            Dim c, i As Integer
            Do While Char.IsLetter(s(i))
                c = c * 26 + AscW(s(i)) - 64
                i += 1
            Loop
            Dim r As Integer = CInt(s.Substring(i))
            Dim rg As New Range
            If r <= rows.Count AndAlso c <= rows(r - 1).Length Then rg.Value = rows(r - 1)(c - 1)
            Return rg
        End Function
    End Class

    Public Class Range
        Public Property Value As Object
    End Class

End Namespace
