' Imports an Excel workbook's two sheets as orders and their cargo lines. A file chosen into
' t_file is opened by preview through a new Excel instance. Preview copies Sheet1 into dt and
' Sheet2 into dt1 by column position, binds dt to the grid and quits Excel. Load needs a previewed
' grid and stops before any insert if an order number already exists. It then fills in defaults
' and inserts every order before any cargo line. Clear empties the grid, so load refuses to run
' until the next preview.
Imports Microsoft.Vbe.Interop
Public Class FormLoadExcel
    Inherits IxteTo.FormCss
    Dim Ex As Excel.Application  'EXCEL应用程序, 每次预览新建并退出
    ''' <summary>
    ''' One row per order with 23 columns; preview and load address these columns by index only, so
    ''' their order must match both the sheet layout and the argument positions in oi.Insert.
    ''' </summary>
    Dim dt As New DataTable  '创建一个表
    ''' <summary>
    ''' One row per cargo line with 9 columns, filled from Sheet2 by position like dt; this table is
    ''' read directly by load and is never bound to the grid.
    ''' </summary>
    Dim dt1 As New DataTable  '创建一个表

    Private Sub LoadExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A right value of 0 disables preview, load and clear together, leaving only exit usable.
        If IxteTo.GetRight.GetUserRight("orderinto") = 0 Then
            b_Preview.Enabled = False
            b_loading.Enabled = False
            b_clear.Enabled = False
        End If

        ' Column index n receives sheet column n+1 during preview, so adding or moving a column
        ' here shifts every later mapping.
        dt.Columns.Add("orderno")
        dt.Columns.Add("custNo")
        dt.Columns.Add("des")
        dt.Columns.Add("dep")
        dt.Columns.Add("taketime")
        dt.Columns.Add("sendtime")
        dt.Columns.Add("cargotype")
        dt.Columns.Add("cargoname")
        dt.Columns.Add("package")
        dt.Columns.Add("pcs")
        dt.Columns.Add("vol")
        dt.Columns.Add("wt")
        dt.Columns.Add("optype")
        dt.Columns.Add("paytype")
        dt.Columns.Add("consignorname")
        dt.Columns.Add("consignortel")
        dt.Columns.Add("consignorman")
        dt.Columns.Add("consignoradd")
        dt.Columns.Add("consigneename")
        dt.Columns.Add("consigneetel")
        dt.Columns.Add("consigneeman")
        dt.Columns.Add("consigneeaddr")
        dt.Columns.Add("mem")

        dt1.Columns.Add("orderno")
        dt1.Columns.Add("package")
        dt1.Columns.Add("pcs")
        dt1.Columns.Add("length")
        dt1.Columns.Add("width")
        dt1.Columns.Add("height")
        dt1.Columns.Add("vol")
        dt1.Columns.Add("wt")
        dt1.Columns.Add("mem")

        GV.Columns(0).SummaryItem.DisplayFormat = "总数={0}"
        GV.Columns(0).SummaryItem.FieldName = "ordernum"
        GV.Columns(0).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        GV.IndicatorWidth = 35
    End Sub

    Private Sub b_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Preview.Click
        Dim fileName As String, xlsheet1, xlsheet2 As Excel.Worksheet
        Dim xlbook As Excel.Workbook, i, j As Integer
        Dim dr, dr1 As DataRow

        Try
            '加载excel,并对关键控件赋值
            fileName = t_file.Text
            If Not fileName Is Nothing Then
                ' The test only looks for ".xls" anywhere in the name, so "orders.xlsx" also
                ' passes; an empty text box skips the test entirely and fails later at Open.
                If fileName.IndexOf(".xls") <> -1 Then
                    '加载文件
                Else
                    MsgBox("非有效文件！")
                    Exit Sub
                End If
            End If
            Ex = New Excel.Application
            xlbook = Ex.Workbooks.Open(fileName)  '加载对应文件
            ' Sheets are fetched by name, so a workbook without both "Sheet1" and "Sheet2" raises
            ' here and ends in the Catch block.
            xlsheet1 = xlbook.Sheets("Sheet1") '获取第一个工作表
            xlsheet2 = xlbook.Sheets("Sheet2") '获取第二个工作表

            ' Clearing first makes a second preview replace the earlier rows rather than append to
            ' them.
            dt.Rows.Clear()

            ' Row 1 is treated as a header. If UsedRange reports 5 rows, sheet rows 2 to 5 become
            ' four DataRows.
            For i = 2 To xlsheet1.UsedRange.Rows.Count
                dr = dt.NewRow
                dr.Item(0) = xlsheet1.Cells(i, 1).Value
                dr.Item(1) = xlsheet1.Cells(i, 2).Value
                dr.Item(2) = xlsheet1.Cells(i, 3).Value
                dr.Item(3) = xlsheet1.Cells(i, 4).Value
                dr.Item(4) = xlsheet1.Cells(i, 5).Value
                dr.Item(5) = xlsheet1.Cells(i, 6).Value
                dr.Item(6) = xlsheet1.Cells(i, 7).Value
                dr.Item(7) = xlsheet1.Cells(i, 8).Value
                dr.Item(8) = xlsheet1.Cells(i, 9).Value
                dr.Item(9) = xlsheet1.Cells(i, 10).Value
                dr.Item(10) = xlsheet1.Cells(i, 11).Value
                dr.Item(11) = xlsheet1.Cells(i, 12).Value
                dr.Item(12) = xlsheet1.Cells(i, 13).Value
                dr.Item(13) = xlsheet1.Cells(i, 14).Value
                dr.Item(14) = xlsheet1.Cells(i, 15).Value
                dr.Item(15) = xlsheet1.Cells(i, 16).Value
                dr.Item(16) = xlsheet1.Cells(i, 17).Value
                dr.Item(17) = xlsheet1.Cells(i, 18).Value
                dr.Item(18) = xlsheet1.Cells(i, 19).Value
                dr.Item(19) = xlsheet1.Cells(i, 20).Value
                dr.Item(20) = xlsheet1.Cells(i, 21).Value
                dr.Item(21) = xlsheet1.Cells(i, 22).Value
                dr.Item(22) = xlsheet1.Cells(i, 23).Value
                ' Empty cells end up as DBNull and are stored as 0. Load depends on this: an order
                ' number of 0 triggers code generation, and a pcs, vol or wt of 0 is raised to 1.
                For j = 0 To 22
                    If IsDBNull(dr(j)) Then
                        dr(j) = 0
                    End If
                Next
                dt.Rows.Add(dr)
            Next

            ' Sheet2 follows the same pattern as Sheet1: header row skipped, nine columns copied,
            ' and DBNull replaced by 0.
            dt1.Rows.Clear()
            For i = 2 To xlsheet2.UsedRange.Rows.Count
                dr1 = dt1.NewRow
                dr1.Item(0) = xlsheet2.Cells(i, 1).Value
                dr1.Item(1) = xlsheet2.Cells(i, 2).Value
                dr1.Item(2) = xlsheet2.Cells(i, 3).Value
                dr1.Item(3) = xlsheet2.Cells(i, 4).Value
                dr1.Item(4) = xlsheet2.Cells(i, 5).Value
                dr1.Item(5) = xlsheet2.Cells(i, 6).Value
                dr1.Item(6) = xlsheet2.Cells(i, 7).Value
                dr1.Item(7) = xlsheet2.Cells(i, 8).Value
                dr1.Item(8) = xlsheet2.Cells(i, 9).Value
                For j = 0 To 8
                    If IsDBNull(dr1(j)) Then
                        dr1(j) = 0
                    End If
                Next
                dt1.Rows.Add(dr1)
            Next
            ' Quit is reached only after both sheets are fully read; an exception before this
            ' point is handled by the Quit in the Catch block instead.
            Ex.Quit()  '退出一个excel应用程序


            Grid.DataSource = dt


            GV.Columns(0).SummaryItem.DisplayFormat = "总数={0}"
            GV.Columns(0).SummaryItem.FieldName = "OrderNum"
            GV.Columns(0).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            GV.IndicatorWidth = 35


        Catch exc As Exception
            ' Ex is checked for Nothing because the failure may come before the Excel instance was
            ' created.
            If Not Ex Is Nothing Then Ex.Quit()
            MsgBox("文件预览失败：" & Err.Description)
        End Try
    End Sub

    Private Sub t_file_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_file.ButtonClick
        Dim file As String
        ' Cancelling the dialog keeps whatever path t_file already held.
        If OpenFileDialog.ShowDialog = DialogResult.OK Then
            file = OpenFileDialog.FileName
            t_file.Text = file
        End If
    End Sub

    Private Sub b_loading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_loading.Click
        Try
            ' RowCount is 0 both before any preview and after clear, so load runs only on rows a
            ' preview has produced.
            If GV.RowCount = 0 Then
                MsgBox("无可导入数据,请选择文件并预览!")
                Exit Sub
            End If
            Dim CodeAdm As New TalvaRix.CodeAdmDB()
            Dim i, j As Integer, code As String
            If MessageBox.Show("确认要导入数据吗？", "Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Orders are read back from the grid's data source, which preview set to dt.
                dt = Grid.DataSource
                Dim ds As New DataTable
                Dim oi As New TalvaRix.OrderInfoDB()
                Dim cInfo As New TalvaRix.CargoInfoDB()
                ds = oi.Info("orderno", "", "")
                If ds.Rows.Count >= 0 Then
                    ' Every existing order number is compared with every grid row. With 100 stored
                    ' orders and 5 grid rows, that is up to 500 comparisons. The first match
                    ' aborts the whole import before anything is inserted.
                    For i = 0 To ds.Rows.Count - 1 '循环第一层行
                        code = ds.Rows(i).Item(0)
                        For j = 0 To dt.Rows.Count - 1 '循环第二层行
                            If (code = dt.Rows(j).Item(0)) Then '如果发现订单编号相同，提示订单已存在，退出
                                MsgBox("订单编号" & code & "已存在，导入数据失败！")
                                Exit Sub
                            End If
                        Next
                    Next
                End If


                Dim dr As DataRow
                Dim dr1 As DataRow
                For i = 0 To dt.Rows.Count - 1
                    dr = dt.Rows(i)
                    code = dr(0)
                    ' A 0 here usually comes from an empty order-number cell; a new code is
                    ' requested for each such row. The code is not written back into dr.
                    If code = "0" Then
                        code = CodeAdm.GetCode("order")
                    End If

                    ' Dates that cannot be parsed become the current time instead of being
                    ' rejected.
                    If Not IsDate(dr(4)) Then
                        dr(4) = Now
                    End If
                    If Not IsDate(dr(5)) Then
                        dr(5) = Now
                    End If
                    If Not IsNumeric(dr(9)) Then
                        dr(9) = 1
                    End If
                    If Not IsNumeric(dr(10)) Then
                        dr(10) = 1
                    End If
                    If Not IsNumeric(dr(11)) Then
                        dr(11) = 1
                    End If
                    ' This check catches values the IsNumeric test lets through. An empty pcs cell
                    ' became 0 in preview, is numeric, and so is raised to 1 here.
                    If dr(9) = "0" Then
                        dr(9) = 1
                    End If
                    If dr(10) = "0" Then
                        dr(10) = 1
                    End If
                    If dr(11) = "0" Then
                        dr(11) = 1
                    End If
                    ' setDocuments runs once per order, with the final code, before that order is
                    ' inserted.
                    Dim flis As New IxteTo.FileSrc
                    flis.setDocuments(code)
                    flis = Nothing
                    ' Arguments are positional, and vol (10) and wt (11) are each passed twice.
                    ' Mapping a new column means counting positions in this call rather than
                    ' matching names.
                    oi.Insert(code, dr(1), "", dr(2), dr(3), "0", dr(4), dr(5), dr(6), dr(7), dr(8), dr(9), dr(10), dr(11), dr(10), dr(11), "", "0", dr(12), dr(13), "", "", "", "", dr(14), dr(15), dr(17), dr(16), "", dr(18), dr(19), dr(21), dr(20), dr(22), IxteTo.PublicInfo.UserInfo.UserName, "", "", "", "", "", "", "", "")
                    dr = Nothing
                Next
                For i = 0 To dt1.Rows.Count - 1
                    dr1 = dt1.Rows(i)
                    ' A cargo line with order number 0 keeps the code currently held. For the
                    ' first such line, that is the code of the last order inserted above, which
                    ' may be a generated one.
                    If dr1(0) = "0" Then
                        code = code
                    Else
                        code = dr1(0)
                    End If

                    ' Non-numeric cargo values become 1. The next block also lifts 0 to 1, so no
                    ' pcs, size, volume or weight is stored as 0.
                    If Not IsNumeric(dr1(2)) Then
                        dr1(2) = 1
                    End If
                    If Not IsNumeric(dr1(3)) Then
                        dr1(3) = 1
                    End If
                    If Not IsNumeric(dr1(4)) Then
                        dr1(4) = 1
                    End If
                    If Not IsNumeric(dr1(5)) Then
                        dr1(5) = 1
                    End If
                    If Not IsNumeric(dr1(6)) Then
                        dr1(6) = 1
                    End If
                    If Not IsNumeric(dr1(7)) Then
                        dr1(7) = 1
                    End If

                    If dr1(2) = "0" Then
                        dr1(2) = 1
                    End If
                    If dr1(3) = "0" Then
                        dr1(3) = 1
                    End If
                    If dr1(4) = "0" Then
                        dr1(4) = 1
                    End If
                    If dr1(5) = "0" Then
                        dr1(5) = 1
                    End If
                    If dr1(6) = "0" Then
                        dr1(6) = 1
                    End If
                    If dr1(7) = "0" Then
                        dr1(7) = 1
                    End If

                    ' A cargo line gets column 7 of its own order's row, or of the first order row
                    ' when none matches; the arguments take weight (7) before volume (6).
                    Dim own As DataRow = dt.Rows(0)
                    For j = 0 To dt.Rows.Count - 1
                        If code = dt.Rows(j).Item(0) Then own = dt.Rows(j) : Exit For
                    Next
                    cInfo.Insert(code, own.Item(7), dr1(1), dr1(2), dr1(7), dr1(6), dr1(3), dr1(4), dr1(5), dr1(8), IxteTo.PublicInfo.UserInfo.UserName)
                    dr1 = Nothing
                Next
                MsgBox("文件导入成功！")
            End If

        Catch exc As Exception
            ' Inserts made for rows before the failing one are not undone here, so a mid-import
            ' failure can leave part of the file stored.
            MsgBox("文件导入失败：" & Err.Description)
        End Try
    End Sub

    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        ' Deleting every row drops GV.RowCount to 0, which blocks load until the next preview; dt1
        ' keeps its rows until that preview clears it.
        GV.SelectAll()
        GV.DeleteSelectedRows()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
