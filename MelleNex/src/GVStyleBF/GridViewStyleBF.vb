' Sets up DevExpress GridView instances for several order-related lists. Each formatting method
' takes a view whose columns already exist, reaches them by position rather than by field name,
' and does three things: it places footer summaries under chosen columns, subscribes draw and
' style handlers from the same instance, and hides columns or sets their widths. OrderListGVStyle
' and OrderFeeGVStyle keep the view in a field because their RowCellStyle handlers read row data
' back through it. The other classes keep no state.
Imports System.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.Data

Namespace GVStyleBF
''' <summary>
''' Formats the main order list and colours its rows by the "订单状态" field.
''' </summary>
Public Class OrderListGVStyle
    ''' <summary>
    ''' Set by formatOrderlistGV and read by OrderListGVCellStyle. The style handler is only
    ''' subscribed inside that method, so the field is assigned before any style event can use it.
    ''' </summary>
    Public OrderListGV As GridView
    ''' <summary>
    ''' Expects at least 20 columns in a fixed order, because indexes 0 through 19 are used
    ''' directly. A shorter column set throws when the index is read. Each call adds another handler
    ''' subscription, so call it once per view.
    ''' </summary>
    Public Function formatOrderlistGV(ByVal gv As GridView) As GridView
        OrderListGV = gv

        'Add SummaryItems
        'Add SummaryItems Footer Text
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.DisplayFormat = "总票数={0}"
        ' The summary sits under column 1 but counts the "id" field. With 25 rows the footer reads
        ' "总票数=25".
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.FieldName = "id"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Count

        CType(gv.Columns(5), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        ' A Sum summary on a named field totals that field over all rows in the view, whatever
        ' field column 5 itself shows.
        CType(gv.Columns(5), Columns.GridColumn).SummaryItem.FieldName = "里程数"
        CType(gv.Columns(5), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        CType(gv.Columns(6), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(6), Columns.GridColumn).SummaryItem.FieldName = "件数"
        CType(gv.Columns(6), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        CType(gv.Columns(7), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(7), Columns.GridColumn).SummaryItem.FieldName = "体积"
        CType(gv.Columns(7), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        CType(gv.Columns(8), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(8), Columns.GridColumn).SummaryItem.FieldName = "重量"
        CType(gv.Columns(8), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        'Bind DevExpress Grid Event
        AddHandler gv.CustomDrawCell, AddressOf Me.OrderlistGVDrawCell
        ' Both handlers belong to this instance, so the instance must stay alive as long as the
        ' view raises these events.
        AddHandler gv.RowCellStyle, AddressOf Me.OrderListGVCellStyle

        ' Hiding column 0 only removes it from display; its values stay in the row data.
        CType(gv.Columns(0), Columns.GridColumn).Visible = False
        CType(gv.Columns(1), Columns.GridColumn).Width = 90
        CType(gv.Columns(2), Columns.GridColumn).Width = 50
        CType(gv.Columns(3), Columns.GridColumn).Width = 50
        CType(gv.Columns(4), Columns.GridColumn).Width = 50
        CType(gv.Columns(5), Columns.GridColumn).Width = 50
        CType(gv.Columns(6), Columns.GridColumn).Width = 50
        CType(gv.Columns(7), Columns.GridColumn).Width = 50
        CType(gv.Columns(8), Columns.GridColumn).Width = 50
        CType(gv.Columns(9), Columns.GridColumn).Width = 85
        CType(gv.Columns(10), Columns.GridColumn).Width = 85
        CType(gv.Columns(11), Columns.GridColumn).Width = 120
        CType(gv.Columns(12), Columns.GridColumn).Width = 50
        CType(gv.Columns(13), Columns.GridColumn).Width = 50
        CType(gv.Columns(14), Columns.GridColumn).Width = 50
        CType(gv.Columns(15), Columns.GridColumn).Width = 85
        CType(gv.Columns(16), Columns.GridColumn).Width = 85
        CType(gv.Columns(17), Columns.GridColumn).Width = 85
        CType(gv.Columns(18), Columns.GridColumn).Width = 50
        CType(gv.Columns(19), Columns.GridColumn).Width = 120
        ' Returns the same view object that was passed in, now stored in OrderListGV.
        Return OrderListGV
    End Function

    ''' <summary>
    ''' Replaces only the text shown in matching cells; the underlying values are unchanged. Fields
    ''' with no matching branch keep the grid's default text.
    ''' </summary>
    Public Sub OrderlistGVDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

        ' When the value is a Date, CStr gives the short date followed by the time, and leaves the
        ' time out at midnight. DBNull cells are skipped, so empty dates keep the grid's own text.
        If e.Column.FieldName = "取货时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If

        If e.Column.FieldName = "送达时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If

        If e.Column.FieldName = "录单时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If
        If e.Column.FieldName = "发车时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If
        If e.Column.FieldName = "签收时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If
        If e.Column.FieldName = "确认时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If
        If e.Column.FieldName = "财务确认时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If
        ' Numeric status codes 0 to 3 map to fixed labels. Any other value keeps its default text.
        If e.Column.FieldName = "订单状态" Then
            Select Case e.CellValue
                Case 0
                    e.DisplayText = "待运输"
                Case 1
                    e.DisplayText = "已发车"
                Case 2
                    e.DisplayText = "已签收"
                Case 3
                    e.DisplayText = "不签收"
            End Select
        End If
        If e.Column.FieldName = "运费" Then
            If Not IsDBNull(e.CellValue) Then
                ' "#0.00" forces two decimals with no group separator; for example, 1234.5 shows
                ' as "1234.50" and 0.456 as "0.46".
                e.DisplayText = Format(e.CellValue, "#0.00")
            End If
        End If

        ' The value is compared with the strings "0" and "1", so only those two values get a
        ' label; anything else keeps the default text.
        If e.Column.FieldName = "回单确认" Then

            If e.CellValue = "0" Then
                e.DisplayText = "未确认"
            End If
            If e.CellValue = "1" Then
                e.DisplayText = "已确认"
            End If

        End If

        If e.Column.FieldName = "回单确认（财务）" Then

            If e.CellValue = "0" Then
                e.DisplayText = "未确认"
            End If
            If e.CellValue = "1" Then
                e.DisplayText = "已确认"
            End If

        End If

        ' Follows the same "0"/"1" mapping as the two confirmation fields above.
        If e.Column.FieldName = "上传标志" Then
            If e.CellValue = "0" Then
                e.DisplayText = "未上传"
            End If
            If e.CellValue = "1" Then
                e.DisplayText = "已上传"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fires for every cell, so a whole row takes one colour. GetDataRow needs the view bound to a
    ''' DataRow-backed source such as a DataTable.
    ''' </summary>
    Public Sub OrderListGVCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)

        ' Selected rows are skipped so they keep the selection appearance. Example: an unselected
        ' row with status "1" skips this branch and turns DarkGreen in the next one. The four
        ' status values exclude each other, so at most one branch applies.
        If ((OrderListGV.GetDataRow(e.RowHandle)("订单状态") = "0") And Not OrderListGV.IsRowSelected(e.RowHandle)) Then
            e.Appearance.ForeColor = Color.DarkGoldenrod
        End If

        If ((OrderListGV.GetDataRow(e.RowHandle)("订单状态") = "1") And Not OrderListGV.IsRowSelected(e.RowHandle)) Then
            e.Appearance.ForeColor = Color.DarkGreen
        End If

        If ((OrderListGV.GetDataRow(e.RowHandle)("订单状态") = "2") And Not OrderListGV.IsRowSelected(e.RowHandle)) Then
            e.Appearance.ForeColor = Color.Black
        End If

        If ((OrderListGV.GetDataRow(e.RowHandle)("订单状态") = "3") And Not OrderListGV.IsRowSelected(e.RowHandle)) Then
            e.Appearance.ForeColor = Color.Red
        End If

    End Sub


End Class


''' <summary>
''' Formats the cargo detail list with counts, sums and widths only. It subscribes no events and
''' keeps no state.
''' </summary>
Public Class OrderInfoGV
    ''' <summary>
    ''' Uses column indexes 0 through 7, so the view needs at least eight columns in the expected
    ''' order.
    ''' </summary>
    Public Sub formatCargolistGV(ByVal gv As GridView)

        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.DisplayFormat = "货品记录={0}"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.FieldName = "id"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Count

        CType(gv.Columns(3), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(3), Columns.GridColumn).SummaryItem.FieldName = "件数"
        CType(gv.Columns(3), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        CType(gv.Columns(4), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(4), Columns.GridColumn).SummaryItem.FieldName = "重量"
        CType(gv.Columns(4), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        CType(gv.Columns(5), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(5), Columns.GridColumn).SummaryItem.FieldName = "体积"
        CType(gv.Columns(5), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        CType(gv.Columns(0), Columns.GridColumn).Visible = False
        CType(gv.Columns(1), Columns.GridColumn).Width = 120
        CType(gv.Columns(2), Columns.GridColumn).Width = 60
        CType(gv.Columns(3), Columns.GridColumn).Width = 50
        CType(gv.Columns(4), Columns.GridColumn).Width = 50
        CType(gv.Columns(5), Columns.GridColumn).Width = 50
        CType(gv.Columns(6), Columns.GridColumn).Width = 90
        CType(gv.Columns(7), Columns.GridColumn).Width = 200

    End Sub


End Class

''' <summary>
''' Formats the fee list and colours rows by the "对帐状态" and "销帐状态" fields.
''' </summary>
Public Class OrderFeeGVStyle
    ''' <summary>
    ''' Assigned in formatOrderFeeGV and read by OrderFeeGVCellStyle to fetch the row behind each
    ''' cell.
    ''' </summary>
    Public OrderFeeGV As GridView


    ''' <summary>
    ''' Uses column indexes 0 through 7. Columns 0 to 2 are hidden below, so the count summary on
    ''' column 1 is set on a column that is not displayed.
    ''' </summary>
    Public Function formatOrderFeeGV(ByVal gv As GridView) As GridView
        OrderFeeGV = gv

        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.FieldName = "id"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Count


        CType(gv.Columns(7), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(7), Columns.GridColumn).SummaryItem.FieldName = "应付金额"
        CType(gv.Columns(7), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        ' The receivable total under column 6 and the payable total under column 7 are computed on
        ' their named fields.
        CType(gv.Columns(6), Columns.GridColumn).SummaryItem.DisplayFormat = "{0}"
        CType(gv.Columns(6), Columns.GridColumn).SummaryItem.FieldName = "应收金额"
        CType(gv.Columns(6), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Sum

        'Bind DevExpress Grid Event
        AddHandler gv.CustomDrawCell, AddressOf Me.OrderFeeGVDrawCell
        AddHandler gv.RowCellStyle, AddressOf Me.OrderFeeGVCellStyle

        CType(gv.Columns(0), Columns.GridColumn).Visible = False
        CType(gv.Columns(1), Columns.GridColumn).Visible = False
        CType(gv.Columns(2), Columns.GridColumn).Visible = False
        CType(gv.Columns(3), Columns.GridColumn).Width = 120
        CType(gv.Columns(4), Columns.GridColumn).Width = 150
        CType(gv.Columns(5), Columns.GridColumn).Width = 120

        Return OrderFeeGV
    End Function
    ''' <summary>
    ''' Shows both money fields with two decimals, in the same way as "运费" in the order list.
    ''' </summary>
    Public Sub OrderFeeGVDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

        If e.Column.FieldName = "应付金额" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = Format(e.CellValue, "#0.00")
            End If
        End If

        If e.Column.FieldName = "应收金额" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = Format(e.CellValue, "#0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colour precedence comes from assignment order, with later assignments winning.
    ''' </summary>
    Public Sub OrderFeeGVCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        ' DarkGreen is applied to every cell first, including cells of selected rows.
        e.Appearance.ForeColor = Color.DarkGreen
        If ((OrderFeeGV.GetDataRow(e.RowHandle)("对帐状态") = "1") And Not OrderFeeGV.IsRowSelected(e.RowHandle)) Then
            e.Appearance.ForeColor = Color.Red
        End If
        ' Checked after the "对帐状态" test, so a row with both flags at "1" ends up Black rather than
        ' Red.
        If ((OrderFeeGV.GetDataRow(e.RowHandle)("销帐状态") = "1") And Not OrderFeeGV.IsRowSelected(e.RowHandle)) Then
            e.Appearance.ForeColor = Color.Black
        End If

    End Sub


End Class

''' <summary>
''' Formats the tracking list; only the "发生时间" field gets custom text.
''' </summary>
Public Class OrderTraceGV
    ''' <summary>
    ''' Hides columns 0, 1 and 6. The count summary stays attached to column 1 even though that
    ''' column is hidden.
    ''' </summary>
    Public Sub formatOrderTraceGV(ByVal gv As GridView)

        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.DisplayFormat = "跟踪记录={0}"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.FieldName = "id"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Count

        AddHandler gv.CustomDrawCell, AddressOf Me.OrderTraceGVDrawCell

        CType(gv.Columns(0), Columns.GridColumn).Visible = False
        CType(gv.Columns(1), Columns.GridColumn).Visible = False
        CType(gv.Columns(2), Columns.GridColumn).Width = 150
        CType(gv.Columns(3), Columns.GridColumn).Width = 150
        CType(gv.Columns(4), Columns.GridColumn).Width = 150
        CType(gv.Columns(5), Columns.GridColumn).Width = 200
        CType(gv.Columns(6), Columns.GridColumn).Visible = False

    End Sub

    ''' <summary>
    ''' Applies the same Date-to-text conversion as the order list, skipping DBNull cells.
    ''' </summary>
    Public Sub OrderTraceGVDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

        If e.Column.FieldName = "发生时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If


    End Sub

End Class

''' <summary>
''' Formats the customer-service record list. Its layout uses columns 0 through 7, and columns 0 to
''' 2 and 7 are hidden.
''' </summary>
Public Class OrderCsGV
    Public Sub formatOrderCsGV(ByVal gv As GridView)

        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.DisplayFormat = "客服记录={0}"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.FieldName = "id"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Count

        AddHandler gv.CustomDrawCell, AddressOf Me.OrderCsGVDrawCell

        CType(gv.Columns(0), Columns.GridColumn).Visible = False
        CType(gv.Columns(1), Columns.GridColumn).Visible = False
        CType(gv.Columns(2), Columns.GridColumn).Visible = False
        CType(gv.Columns(3), Columns.GridColumn).Width = 150
        CType(gv.Columns(4), Columns.GridColumn).Width = 200
        CType(gv.Columns(5), Columns.GridColumn).Width = 150
        CType(gv.Columns(6), Columns.GridColumn).Width = 100
        CType(gv.Columns(7), Columns.GridColumn).Visible = False
    End Sub

    ''' <summary>
    ''' Only "服务时间" is rewritten; other cells keep default text.
    ''' </summary>
    Public Sub OrderCsGVDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

        If e.Column.FieldName = "服务时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If
    End Sub

End Class

''' <summary>
''' Same column indexes, summary and "发生时间" handling as PlanTrackAdmGV, but with its own instance
''' and handler.
''' </summary>
Public Class OrderTraceAdmGV
    ''' <summary>
    ''' Unlike formatOrderTraceGV, this leaves column 1 visible at width 100, so its count summary
    ''' can be displayed.
    ''' </summary>
    Public Sub formatOrderTraceAdmGV(ByVal gv As GridView)

        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.DisplayFormat = "跟踪记录={0}"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.FieldName = "id"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Count

        AddHandler gv.CustomDrawCell, AddressOf Me.OrderTraceAdmGVDrawCell

        CType(gv.Columns(0), Columns.GridColumn).Visible = False
        CType(gv.Columns(1), Columns.GridColumn).Width = 100
        CType(gv.Columns(2), Columns.GridColumn).Width = 150
        CType(gv.Columns(3), Columns.GridColumn).Width = 150
        CType(gv.Columns(4), Columns.GridColumn).Width = 120
        CType(gv.Columns(5), Columns.GridColumn).Width = 150
        CType(gv.Columns(6), Columns.GridColumn).Visible = False
    End Sub

    Public Sub OrderTraceAdmGVDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

        If e.Column.FieldName = "发生时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If

    End Sub

End Class

''' <summary>
''' Same layout as OrderTraceAdmGV: column 0 and column 6 hidden, widths set on columns 1 to 5.
''' </summary>
Public Class PlanTrackAdmGV
    Public Sub formatPlanTrackAdmGV(ByVal gv As GridView)

        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.DisplayFormat = "跟踪记录={0}"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.FieldName = "id"
        CType(gv.Columns(1), Columns.GridColumn).SummaryItem.SummaryType = SummaryItemType.Count

        AddHandler gv.CustomDrawCell, AddressOf Me.PlanTrackAdmGVDrawCell

        CType(gv.Columns(0), Columns.GridColumn).Visible = False
        CType(gv.Columns(1), Columns.GridColumn).Width = 100
        CType(gv.Columns(2), Columns.GridColumn).Width = 150
        CType(gv.Columns(3), Columns.GridColumn).Width = 150
        CType(gv.Columns(4), Columns.GridColumn).Width = 120
        CType(gv.Columns(5), Columns.GridColumn).Width = 150
        CType(gv.Columns(6), Columns.GridColumn).Visible = False
    End Sub

    ''' <summary>
    ''' Converts "发生时间" to text only when the cell is not DBNull.
    ''' </summary>
    Public Sub PlanTrackAdmGVDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

        If e.Column.FieldName = "发生时间" Then
            If Not IsDBNull(e.CellValue) Then
                e.DisplayText = CStr(e.CellValue)
            End If
        End If

    End Sub

End Class

End Namespace
