' Stand-in for Microsoft.Office.Interop.Excel (Excel driven over COM), which is not to be had
' here. It keeps the members that Formxiangmuzd calls and writes the cells into a real .xls file
' through NPOI's HSSF workbook.
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class ApplicationClass
        Public Property DisplayAlerts As Boolean
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>The cells of the first sheet of the workbook last added.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return Workbooks.Active.Cells
            End Get
        End Property

        ''' <summary>Ends the application: its workbooks are let go, unsaved.</summary>
        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly Books As New List(Of Workbook)
        Friend Active As Workbook

        Public Function Add() As Workbook
            Active = New Workbook
            Books.Add(Active)
            Return Active
        End Function

        Friend Sub Close()
            Books.Clear()
            Active = Nothing
        End Sub

        ''' <summary>1-based, as in Excel.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Workbook
            Get
                Return Books(index - 1)
            End Get
        End Property
    End Class

    Public Class Workbook
        Private ReadOnly Book As New HSSFWorkbook
        Friend ReadOnly Cells As Range

        Public Sub New()
            Cells = New Range(Book.CreateSheet("Sheet1"), 0, 0)
        End Sub

        Public Sub SaveCopyAs(ByVal filename As String)
            Using file As New FileStream(filename, FileMode.Create)
                Book.Write(file)
            End Using
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Sheet As ISheet
        Private ReadOnly Row, Column As Integer

        Friend Sub New(ByVal sheet As ISheet, ByVal row As Integer, ByVal column As Integer)
            Me.Sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        ''' <summary>The cell at a 1-based row and column; setting it writes the cell's value.</summary>
        Default Public Property Item(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return New Range(Sheet, row, column)
            End Get
            Set(ByVal value As Object)
                Dim cell As ICell = New Range(Sheet, row, column).Cell
                If value Is Nothing OrElse value Is DBNull.Value Then
                    cell.SetBlank()
                ElseIf TypeOf value Is String OrElse TypeOf value Is Date OrElse Not IsNumeric(value) Then
                    cell.SetCellValue(CStr(value))
                Else
                    cell.SetCellValue(CDbl(value))
                End If
            End Set
        End Property

        ''' <summary>In characters, as Excel counts them.</summary>
        Public WriteOnly Property ColumnWidth As Object
            Set(ByVal value As Object)
                Sheet.SetColumnWidth(Column - 1, CInt(value * 256))
            End Set
        End Property

        ''' <summary>Excel's XlHAlign: 3 centres, 2 is left, 4 right.</summary>
        Public WriteOnly Property HorizontalAlignment As Object
            Set(ByVal value As Object)
                Dim style As ICellStyle = Sheet.Workbook.CreateCellStyle()
                style.Alignment = If(value = 3, NPOI.SS.UserModel.HorizontalAlignment.Center, If(value = 4, NPOI.SS.UserModel.HorizontalAlignment.Right, NPOI.SS.UserModel.HorizontalAlignment.Left))
                Cell.CellStyle = style
            End Set
        End Property

        Private ReadOnly Property Cell As ICell
            Get
                Dim sheetRow As IRow = If(Sheet.GetRow(Row - 1), Sheet.CreateRow(Row - 1))
                Return If(sheetRow.GetCell(Column - 1), sheetRow.CreateCell(Column - 1))
            End Get
        End Property
    End Class

End Namespace
