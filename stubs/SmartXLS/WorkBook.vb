' Stands in for the SmartXLS workbook library (paid, not served): hands the work to NPOI for real .xls files.
Namespace SmartXLS

    Public Class RangeStyle
        Public Property HorizontalAlignment As Short
        Public Property CustomFormat As String
    End Class

    Public Class WorkBook
        Private Book As IWorkbook = New HSSFWorkbook()

        Public Property Sheet As Integer

        Private ReadOnly Property CurrentSheet As ISheet
            Get
                Return Book.GetSheetAt(Sheet)
            End Get
        End Property

        Public Sub read(path As String)
            Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                Book = New HSSFWorkbook(fs)
            End Using
            Sheet = 0
        End Sub

        Public Sub write(path As String)
            Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                Book.Write(fs)
            End Using
        End Sub

        Public ReadOnly Property NumSheets As Integer
            Get
                Return Book.NumberOfSheets
            End Get
        End Property

        Public Function getSheetName(index As Integer) As String
            Return Book.GetSheetName(index)
        End Function

        Public Sub setSheetName(index As Integer, name As String)
            Book.SetSheetName(index, name)
        End Sub

        Public Sub insertSheets(index As Integer, count As Integer)
            For i = 0 To count - 1
                Dim s = Book.CreateSheet()
                Book.SetSheetOrder(s.SheetName, index + i)
            Next
        End Sub

        Private Function GetCell(row As Integer, col As Integer) As ICell
            Dim r = If(CurrentSheet.GetRow(row), CurrentSheet.CreateRow(row))
            Return If(r.GetCell(col), r.CreateCell(col))
        End Function

        Public Sub setText(cellRef As String, text As String)
            Dim ref As New CellReference(cellRef)
            setText(ref.Row, ref.Col, text)
        End Sub

        Public Sub setText(row As Integer, col As Integer, text As String)
            GetCell(row, col).SetCellValue(text)
        End Sub

        Public Function getText(row As Integer, col As Integer) As String
            Dim r = CurrentSheet.GetRow(row)
            Dim c = If(r Is Nothing, Nothing, r.GetCell(col))
            If c Is Nothing Then Return ""
            Dim t = c.CellType
            If t = CellType.Formula Then t = c.CachedFormulaResultType
            Select Case t
                Case CellType.String : Return c.StringCellValue
                Case CellType.Numeric : Return c.NumericCellValue.ToString(Globalization.CultureInfo.InvariantCulture)
                Case CellType.Boolean : Return If(c.BooleanCellValue, "True", "False")
                Case Else : Return ""
            End Select
        End Function

        Public Sub ImportDataTable(table As DataTable, includeHeaders As Boolean, firstRow As Integer, firstCol As Integer, rowCount As Integer, colCount As Integer)
            Dim row = firstRow
            If includeHeaders Then
                For c = 0 To colCount - 1
                    setText(row, firstCol + c, table.Columns(c).ColumnName)
                Next
                row += 1
            End If
            If rowCount < 0 Then rowCount = table.Rows.Count
            For r = 0 To rowCount - 1
                For c = 0 To colCount - 1
                    Dim v = table.Rows(r)(c)
                    Select Case Type.GetTypeCode(v.GetType())
                        Case TypeCode.DBNull
                        Case TypeCode.Double, TypeCode.Single, TypeCode.Decimal, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                            GetCell(row, firstCol + c).SetCellValue(CDbl(v))
                        Case Else
                            setText(row, firstCol + c, v.ToString())
                    End Select
                Next
                row += 1
            Next
        End Sub

        Public ReadOnly Property LastRow As Integer
            Get
                If CurrentSheet.PhysicalNumberOfRows = 0 Then Return -1
                Return CurrentSheet.LastRowNum
            End Get
        End Property

        Public ReadOnly Property LastCol As Integer
            Get
                Dim last = -1
                For Each r As IRow In CurrentSheet
                    last = Math.Max(last, r.LastCellNum - 1)
                Next
                Return last
            End Get
        End Property

        Public Sub setColWidthAutoSize(col As Integer, autoSize As Boolean)
            If autoSize Then CurrentSheet.AutoSizeColumn(col)
        End Sub

        ''' <summary>
        ''' This stub always returns a new RangeStyle with no alignment or format set, whatever
        ''' cells are selected, while SmartXLS returns the style of the selected range.
        ''' </summary>
        Public Function getRangeStyle() As RangeStyle
            Return New RangeStyle()
        End Function

        Public Sub setRangeStyle(style As RangeStyle, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            ' One new cell style for each style the range's cells had before.
            Dim made As New Dictionary(Of Short, ICellStyle)
            For r = row1 To row2
                Dim rw = CurrentSheet.GetRow(r)
                If rw Is Nothing Then Continue For
                For c = col1 To col2
                    Dim cell = rw.GetCell(c)
                    ' Cells that do not exist yet are skipped here, so blank cells in the range
                    ' stay unstyled, while SmartXLS applies the style to every cell of the range.
                    If cell Is Nothing Then Continue For
                    Dim old = cell.CellStyle
                    If Not made.ContainsKey(old.Index) Then
                        Dim ns = Book.CreateCellStyle()
                        ns.CloneStyleFrom(old)
                        ns.Alignment = CType(style.HorizontalAlignment, NPOI.SS.UserModel.HorizontalAlignment)
                        If Not String.IsNullOrEmpty(style.CustomFormat) Then ns.DataFormat = Book.CreateDataFormat().GetFormat(style.CustomFormat)
                        made(old.Index) = ns
                    End If
                    cell.CellStyle = made(old.Index)
                Next
            Next
        End Sub
    End Class

End Namespace
