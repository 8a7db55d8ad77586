' Stand-in for Microsoft Excel's automation object ("excel.application"), which frnkolektif's
' Button6 makes with CreateObject to read customer rows from a workbook. Excel is not here, so
' this class, built into the program with that ProgId, gives only the members Button6 calls:
' Workbooks.open(path), Worksheets(1), Range("A1").value and quit. It reads the real workbook
' (.xlsx or .xls) at the path through the ExcelDataReader package; an empty cell's value is Nothing.
' kolektif.xlsx beside this file is a small workbook to try it with (product code in A, customer in B).
Imports System.IO
Imports System.Runtime.InteropServices
Imports ExcelDataReader

<ComVisible(True), ProgId("excel.application")>
Public Class ExcelApplication

    Public ReadOnly Property Workbooks As New ExcelWorkbooks

    Public Sub Quit()
    End Sub

End Class

Public Class ExcelWorkbooks

    Public Function Open(ByVal path As String) As ExcelWorkbook
        Return New ExcelWorkbook(path)
    End Function

End Class

Public Class ExcelWorkbook

    Private ReadOnly sheets As New List(Of ExcelWorksheet)

    Public Sub New(ByVal path As String)
        Using stream = File.Open(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), reader = ExcelReaderFactory.CreateReader(stream)
            Do
                Dim sheet As New ExcelWorksheet
                While reader.Read()
                    Dim cells(reader.FieldCount - 1) As Object
                    reader.GetValues(cells)
                    sheet.Rows.Add(cells)
                End While
                sheets.Add(sheet)
            Loop While reader.NextResult()
        End Using
    End Sub

    ' Excel counts sheets from 1.
    Public ReadOnly Property Worksheets(ByVal index As Integer) As ExcelWorksheet
        Get
            Return sheets(index - 1)
        End Get
    End Property

End Class

Public Class ExcelWorksheet

    Friend ReadOnly Rows As New List(Of Object())

    ' One cell, addressed as Excel does ("B12": column letters, then the row from 1).
    Public ReadOnly Property Range(ByVal address As String) As ExcelRange
        Get
            Dim column = 0, i = 0
            While Char.IsLetter(address(i))
                column = column * 26 + Asc(Char.ToUpper(address(i))) - Asc("A"c) + 1
                i += 1
            End While
            Dim row = CInt(address.Substring(i))
            Dim cell As New ExcelRange
            If row <= Rows.Count AndAlso column <= Rows(row - 1).Length Then cell.Value = Rows(row - 1)(column - 1)
            Return cell
        End Get
    End Property

End Class

Public Class ExcelRange

    Public Property Value As Object

End Class
