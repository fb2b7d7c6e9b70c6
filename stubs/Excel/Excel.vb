' Stand-in for Excel automation (the COM Excel.Application, Workbook, Worksheet): only the members
' the program calls, reading and writing real .xls files through NPOI. There is no window here.
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace Excel
    Public Class Application
        Public Visible As Boolean
        Public DisplayAlerts As Boolean = True
        Private ReadOnly books As New Workbooks(Me)

        Public ReadOnly Property Application() As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return books
            End Get
        End Property

        ' Cells and Range act on the active sheet of the last opened workbook.
        Private ReadOnly Property ActiveSheet() As Worksheet
            Get
                If books.Active Is Nothing Then Throw New InvalidOperationException("没有打开的工作簿")
                Return books.Active.Sheets(books.Active.Book.ActiveSheetIndex + 1)
            End Get
        End Property

        Public Property Cells(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Return ActiveSheet.Cells(row, col)
            End Get
            Set(ByVal value As Object)
                ActiveSheet.Cells(row, col) = value
            End Set
        End Property

        Public Function Range(ByVal address As String) As Range
            Return ActiveSheet.Range(address)
        End Function

        ' A quit Excel is gone: like the COM object, this one opens nothing more.
        Friend HasQuit As Boolean

        Public Sub Quit()
            books.Active = Nothing
            HasQuit = True
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>
        ''' Workbooks keeps only the most recently opened workbook, unlike Excel, whose collection
        ''' holds every open workbook.
        ''' </summary>
        Friend Active As Workbook
        Private ReadOnly app As Application

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Function Open(ByVal path As String) As Workbook
            If app.HasQuit Then Throw New Runtime.InteropServices.COMException("RPC 服务器不可用。", &H800706BA)
            Using fs As New FileStream(Workbook.LocalPath(path), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Active = New Workbook(WorkbookFactory.Create(fs))
            End Using
            Return Active
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Book As IWorkbook
        Private ReadOnly styles As New Dictionary(Of String, ICellStyle)

        Friend Sub New(ByVal book As IWorkbook)
            Me.Book = book
        End Sub

        Friend Shared Function LocalPath(ByVal path As String) As String
            Return path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
        End Function

        ' Sheets(1) is the first sheet; Sheets("Sheet1") looks the sheet up by name.
        Public ReadOnly Property Sheets(ByVal index As Object) As Worksheet
            Get
                Dim s As ISheet
                If TypeOf index Is String Then
                    s = Book.GetSheet(CStr(index))
                    If s Is Nothing Then Throw New ArgumentException("找不到工作表 " & CStr(index))
                Else
                    s = Book.GetSheetAt(CInt(index) - 1)
                End If
                Return New Worksheet(Me, s)
            End Get
        End Property

        ' With DisplayAlerts off Excel overwrites without asking; here it always overwrites.
        Public Sub SaveAs(ByVal path As String)
            Using fs As New FileStream(LocalPath(path), FileMode.Create, FileAccess.Write)
                Book.Write(fs)
            End Using
        End Sub

        ' A copy of the cell's style with one setting changed, shared by every cell given the same change.
        Friend Function DerivedStyle(ByVal cell As ICell, ByVal key As String, ByVal change As Action(Of ICellStyle)) As ICellStyle
            Dim k As String = cell.CellStyle.Index & "|" & key
            Dim st As ICellStyle = Nothing
            If Not styles.TryGetValue(k, st) Then
                st = Book.CreateCellStyle()
                st.CloneStyleFrom(cell.CellStyle)
                change(st)
                styles(k) = st
            End If
            Return st
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Sheet As ISheet

        Friend Sub New(ByVal book As Workbook, ByVal sheet As ISheet)
            Me.Book = book
            Me.Sheet = sheet
        End Sub

        ' Cells(r, c) = value writes the cell; Cells(r, c).Value reads it (1-based).
        Public Property Cells(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Return New Range(Me, row - 1, col - 1, row - 1, col - 1)
            End Get
            Set(ByVal value As Object)
                CType(Cells(row, col), Range).Value = value
            End Set
        End Property

        Public Function Range(ByVal address As String) As Range
            Dim a As CellRangeAddress = CellRangeAddress.ValueOf(address.Replace("$", ""))
            Return New Range(Me, a.FirstRow, a.FirstColumn, a.LastRow, a.LastColumn)
        End Function

        ' Rows 1 to the last used row.
        Public ReadOnly Property UsedRange() As Range
            Get
                ' Only column A is covered, unlike Excel's UsedRange, which spans every used
                ' column and starts at the first used cell rather than always at A1.
                Return New Range(Me, 0, 0, Math.Max(Sheet.LastRowNum, 0), 0)
            End Get
        End Property
    End Class

    Public Class Rows
        Public ReadOnly Count As Integer

        Friend Sub New(ByVal count As Integer)
            Me.Count = count
        End Sub
    End Class

    Public Class Borders
        Private ReadOnly r As Range

        Friend Sub New(ByVal r As Range)
            Me.r = r
        End Sub

        ' Any line style other than xlNone (-4142) draws thin lines round every cell.
        Public WriteOnly Property LineStyle() As Integer
            Set(ByVal value As Integer)
                Dim b As BorderStyle = If(value = -4142, BorderStyle.None, BorderStyle.Thin)
                r.Restyle("border" & b, Sub(st)
                                            st.BorderTop = b
                                            st.BorderBottom = b
                                            st.BorderLeft = b
                                            st.BorderRight = b
                                        End Sub)
            End Set
        End Property
    End Class

    ' Rows and columns are 0-based inside.
    Public Class Range
        Private ReadOnly ws As Worksheet
        Private ReadOnly r1, c1, r2, c2 As Integer

        Friend Sub New(ByVal ws As Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
            Me.ws = ws
            Me.r1 = r1 : Me.c1 = c1 : Me.r2 = r2 : Me.c2 = c2
        End Sub

        Private Function GetCell(ByVal r As Integer, ByVal c As Integer, ByVal create As Boolean) As ICell
            Dim row As IRow = ws.Sheet.GetRow(r)
            If row Is Nothing Then
                If Not create Then Return Nothing
                row = ws.Sheet.CreateRow(r)
            End If
            Dim cell As ICell = row.GetCell(c)
            If cell Is Nothing AndAlso create Then cell = row.CreateCell(c)
            Return cell
        End Function

        Friend Sub Restyle(ByVal key As String, ByVal change As Action(Of ICellStyle))
            For r As Integer = r1 To r2
                For c As Integer = c1 To c2
                    Dim cell As ICell = GetCell(r, c, True)
                    cell.CellStyle = ws.Book.DerivedStyle(cell, key, change)
                Next
            Next
        End Sub

        ' The top-left cell's value: Nothing when blank, Double for numbers, Date for date cells.
        Public Property Value() As Object
            Get
                ' Reading a multi-cell range still gives only the top-left value here, unlike
                ' Excel, which returns a two-dimensional array for a range of more than one cell.
                Dim cell As ICell = GetCell(r1, c1, False)
                If cell Is Nothing Then Return Nothing
                Dim t As CellType = cell.CellType
                If t = CellType.Formula Then t = cell.CachedFormulaResultType
                Select Case t
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                        Return cell.NumericCellValue
                    Case CellType.String
                        Dim s As String = cell.StringCellValue
                        If s = "" Then Return Nothing
                        Return s
                    Case CellType.Boolean
                        Return cell.BooleanCellValue
                    Case Else
                        ' Error cells read as Nothing here, unlike Excel, which returns an error
                        ' value for them.
                        Return Nothing
                End Select
            End Get
            Set(ByVal value As Object)
                ' Only the top-left cell is written here, unlike Excel, which puts the value into
                ' every cell of a multi-cell range.
                Dim cell As ICell = GetCell(r1, c1, True)
                If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                    cell.SetBlank()
                ElseIf TypeOf value Is Date Then
                    cell.SetCellValue(CDate(value))
                    If Not DateUtil.IsCellDateFormatted(cell) Then
                        Dim fmt As Short = ws.Book.Book.CreateDataFormat().GetFormat("yyyy-m-d h:mm:ss")
                        cell.CellStyle = ws.Book.DerivedStyle(cell, "date", Sub(st) st.DataFormat = fmt)
                    End If
                ElseIf TypeOf value Is Boolean Then
                    cell.SetCellValue(CBool(value))
                ElseIf TypeOf value Is String OrElse TypeOf value Is Char Then
                    ' A String is always stored as text here, even when it looks like a number or
                    ' date, unlike Excel, which parses such a string as if it had been typed into
                    ' the cell.
                    cell.SetCellValue(CStr(value))
                ElseIf IsNumeric(value) Then
                    cell.SetCellValue(CDbl(value))
                Else
                    cell.SetCellValue(value.ToString())
                End If
            End Set
        End Property

        Public ReadOnly Property Rows() As Rows
            Get
                Return New Rows(r2 - r1 + 1)
            End Get
        End Property

        Public ReadOnly Property Borders() As Borders
            Get
                Return New Borders(Me)
            End Get
        End Property

        ' Merging replaces any merged area it overlaps, as Excel does; one cell merges to nothing.
        Public WriteOnly Property MergeCells() As Boolean
            Set(ByVal value As Boolean)
                Dim a As New CellRangeAddress(r1, r2, c1, c2)
                For i As Integer = ws.Sheet.NumMergedRegions - 1 To 0 Step -1
                    If ws.Sheet.GetMergedRegion(i).Intersects(a) Then ws.Sheet.RemoveMergedRegion(i)
                Next
                If value AndAlso a.NumberOfCells > 1 Then ws.Sheet.AddMergedRegion(a)
            End Set
        End Property

        ' Excel's constants: 1 general, 2 left, 3 centre, 4 right, 5 fill, 6 justify, 7 centre across;
        ' -4131 left, -4108 centre, -4152 right, -4130 justify, -4117 distributed.
        Public WriteOnly Property HorizontalAlignment() As Integer
            Set(ByVal value As Integer)
                Dim h As NPOI.SS.UserModel.HorizontalAlignment
                Select Case value
                    Case 2, -4131 : h = NPOI.SS.UserModel.HorizontalAlignment.Left
                    Case 3, -4108 : h = NPOI.SS.UserModel.HorizontalAlignment.Center
                    Case 4, -4152 : h = NPOI.SS.UserModel.HorizontalAlignment.Right
                    Case 5 : h = NPOI.SS.UserModel.HorizontalAlignment.Fill
                    Case 6, -4130 : h = NPOI.SS.UserModel.HorizontalAlignment.Justify
                    Case 7 : h = NPOI.SS.UserModel.HorizontalAlignment.CenterSelection
                    Case -4117 : h = NPOI.SS.UserModel.HorizontalAlignment.Distributed
                    Case Else : h = NPOI.SS.UserModel.HorizontalAlignment.General
                End Select
                Restyle("h" & h, Sub(st) st.Alignment = h)
            End Set
        End Property

        ' Excel's constants: 1 top, 2 centre, 3 bottom, 4 justify, 5 distributed;
        ' -4160 top, -4108 centre, -4107 bottom, -4130 justify, -4117 distributed.
        Public WriteOnly Property VerticalAlignment() As Integer
            Set(ByVal value As Integer)
                Dim v As NPOI.SS.UserModel.VerticalAlignment
                Select Case value
                    Case 1, -4160 : v = NPOI.SS.UserModel.VerticalAlignment.Top
                    Case 2, -4108 : v = NPOI.SS.UserModel.VerticalAlignment.Center
                    Case 4, -4130 : v = NPOI.SS.UserModel.VerticalAlignment.Justify
                    Case 5, -4117 : v = NPOI.SS.UserModel.VerticalAlignment.Distributed
                    Case Else : v = NPOI.SS.UserModel.VerticalAlignment.Bottom
                End Select
                Restyle("v" & v, Sub(st) st.VerticalAlignment = v)
            End Set
        End Property

        Public WriteOnly Property WrapText() As Boolean
            Set(ByVal value As Boolean)
                Restyle("w" & value, Sub(st) st.WrapText = value)
            End Set
        End Property
    End Class
End Namespace
