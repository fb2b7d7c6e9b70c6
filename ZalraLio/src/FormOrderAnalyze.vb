Option Strict Off
Option Explicit On
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
''' <summary>
''' Form for filtering orders and summarising the matches. It binds them to the grid GV, shows
''' totals and a cost estimate, and exports the selected rows to an Excel sheet.
''' </summary>
Public Class FormOrderAnalyze

    ''' <summary>
    ''' Filter clauses built by b_search_Click and read by DGBind. It starts empty, so a DGBind call
    ''' before any search passes no clauses. Each clause begins with " and ", so an empty form
    ''' yields an empty filter.
    ''' </summary>
    Dim selstr As String = ""
    ''' <summary>
    ''' Loads the stored cost rate into t_cost from the first column of the first row of table
    ''' oilcost.
    ''' </summary>
    Private Sub FormOrderAnalyze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim db As New DBOP.DBOP
        Dim rstr As New DataSet
        rstr = db.search("select oilcost from oilcost")
        ' With no row in oilcost, t_cost keeps its designer value and the method returns at once.
        If rstr.Tables(0).Rows.Count = 0 Then Exit Sub
        t_cost.Text = rstr.Tables(0).Rows(0).Item(0)
        rstr.Dispose()
    End Sub

    ''' <summary>
    ''' Turns the filter inputs into selstr, rebinds the grid, then fills the summary boxes from the
    ''' grid's column summaries.
    ''' </summary>
    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click
        Try
            Dim State As String
            ' Reset so that clauses from an earlier search never carry over.
            selstr = ""
            Dim STR1, STR2, STR3, STR4, STR5, STR6, STR7, STR8, STR9, STR10, STR11, STR12 As String
            Dim STR13, STR14, STR15, STR16, STR17, STR18, STR19, STR20, STR21 As String
            Dim STR22, STR23, STR24, STR25 As String
            ' Free-text inputs pass through ReplaceYH before being spliced into a clause. For the
            ' client-style boxes, the RightStr part (after ReplaceYH) is what the filter uses.
            STR1 = IxteTo.StrOp.ReplaceYH(t_orderno.Text)
            STR2 = IxteTo.StrOp.ReplaceYH(t_custno.Text)
            STR9 = IxteTo.StrOp.ReplaceYH(t_des.Text)
            STR8 = IxteTo.StrOp.ReplaceYH(t_dep.Text)
            STR18 = t_taketimea.Text
            STR19 = t_taketimeb.Text
            STR16 = t_sendtimea.Text
            STR17 = t_sendtimeb.Text
            STR6 = IxteTo.StrOp.LeftStr(t_consignor.Text)
            STR5 = IxteTo.StrOp.ReplaceYH(IxteTo.StrOp.RightStr(t_consignor.Text))
            STR4 = IxteTo.StrOp.LeftStr(t_consignee.Text)
            STR3 = IxteTo.StrOp.ReplaceYH(IxteTo.StrOp.RightStr(t_consignee.Text))
            STR15 = IxteTo.StrOp.ReplaceYH(t_motoNo.Text)
            STR13 = IxteTo.StrOp.ReplaceYH(t_drivername.Text)
            STR11 = IxteTo.StrOp.LeftStr(t_cs.Text)
            STR10 = IxteTo.StrOp.ReplaceYH(IxteTo.StrOp.RightStr(t_cs.Text))
            State = t_hdstate.Text
            STR14 = IxteTo.StrOp.ReplaceYH(t_sales.Text)

            STR21 = IxteTo.StrOp.LeftStr(t_agent.Text)
            STR20 = IxteTo.StrOp.ReplaceYH(IxteTo.StrOp.RightStr(t_agent.Text))  '代理公司
            STR22 = IxteTo.StrOp.LeftStr(t_other.Text)
            STR23 = IxteTo.StrOp.ReplaceYH(IxteTo.StrOp.RightStr(t_other.Text))

            STR12 = t_inptdatea.Text
            STR24 = t_inptdateb.Text
            STR25 = t_orderstate.Text

            ' The order number matches as a prefix. 代理公司, 其他客户, 发货客户, 收货客户 and 直接客户 match anywhere
            ' in the value. The other text filters need an exact match.
            If STR1 <> "" Then
                selstr = selstr & " and 订单编号 like '" & STR1 & "%'"
            End If
            If STR2 <> "" Then selstr = selstr & " and 委托单号='" & STR2 & "'"
            If STR9 <> "" Then selstr = selstr & " and 始发地='" & STR9 & "'"
            If STR8 <> "" Then selstr = selstr & " and 目的地='" & STR8 & "'"
            ' A range is added only when its start box has text. CDate parses both ends, so
            ' unparsable text raises an error that the Catch reports, and the grid is not rebound.
            If STR18 <> "" Then
                ' An empty end box defaults to today, so a range with only a start runs up to the
                ' end of today.
                If STR19 = "" Then STR19 = Now.Date
                ' The upper bound is the last second of the end day. For an end of day D, CDate
                ' gives D 00:00, AddDays(1) gives D+1 00:00, and AddSeconds(-1) gives D 23:59:59.
                ' The start bound is used as parsed, so a bare date means midnight.
                selstr = selstr & " and 取货时间 between #" & CDate(STR18) & "# and #" & CDate(STR19).AddDays(1).Date.AddSeconds(-1) & "#"
            End If
            If STR16 <> "" Then
                If STR17 = "" Then STR17 = Now.Date
                selstr = selstr & " and 送达时间 between #" & CDate(STR16) & "# and #" & CDate(STR17).AddDays(1).Date.AddSeconds(-1) & "#"
            End If
            If STR12 <> "" Then
                If STR24 = "" Then STR24 = Now.Date
                selstr = selstr & " and 录单时间 between #" & CDate(STR12) & "# and #" & CDate(STR24).AddDays(1).Date.AddSeconds(-1) & "#"
            End If
            If STR20 <> "" Then selstr = selstr & " and 代理公司 like '%" & STR20 & "%'"
            If STR23 <> "" Then selstr = selstr & " and 其他客户 like '%" & STR23 & "%'"
            If STR5 <> "" Then selstr = selstr & " and 发货客户 like '%" & STR5 & "%'"
            If STR3 <> "" Then selstr = selstr & " and 收货客户 like '%" & STR3 & "%'"
            If STR15 <> "" Then selstr = selstr & " and 车牌号='" & STR15 & "'"
            If STR13 <> "" Then selstr = selstr & " and 司机='" & STR13 & "'"
            If STR10 <> "" Then selstr = selstr & " and 直接客户 like '%" & STR10 & "%'"
            ' Each option text sets 回单确认 and/or 回单确认（财务） to 1 or 0. For example, 操作已确认财务未确认 gives
            ' 回单确认=1 and 回单确认（财务）=0. Text matching none of the eight options adds no clause.
            If State <> "" Then
                If State = "全部已确认" Then selstr = selstr & " and 回单确认=1 and 回单确认（财务）=1"
                If State = "全部未确认" Then selstr = selstr & " and 回单确认=0 and 回单确认（财务）=0"
                If State = "操作已确认" Then selstr = selstr & " and 回单确认=1"
                If State = "操作未确认" Then selstr = selstr & " and 回单确认=0"
                If State = "财务已确认" Then selstr = selstr & " and 回单确认（财务）=1"
                If State = "财务未确认" Then selstr = selstr & " and 回单确认（财务）=0"
                If State = "操作已确认财务未确认" Then selstr = selstr & " and 回单确认=1 and 回单确认（财务）=0"
                If State = "操作未确认财务已确认" Then selstr = selstr & " and 回单确认=0 and 回单确认（财务）=1"
            End If
            If STR14 <> "" Then selstr = selstr & " and 销售人员='" & STR14 & "'"
            ' The four status labels map to codes 0 to 3, so 已发车 becomes '1'. Any other text is
            ' compared as typed. The value is compared as a quoted string, with single quotes
            ' doubled.
            If STR25 <> "" Then
                Select Case STR25
                    Case "待运输"
                        STR25 = 0
                    Case "已发车"
                        STR25 = 1
                    Case "已签收"
                        STR25 = 2
                    Case "不签收"
                        STR25 = 3
                End Select
                selstr = selstr & " and 订单状态='" & Replace(STR25, "'", "''") & "'"
            End If

            ' DGBind must run first, because the summaries read below come from the freshly bound
            ' grid.
            DGBind()
            ' The indices assume the grid columns keep the order of DGBind's field list: 1 = 订单编号,
            ' 5 = 里程数, 6 = 件数, 7 = 体积, 8 = 重量.
            t_count.Text = GV.Columns(1).SummaryItem.SummaryValue
            t_mlg.Text = GV.Columns(5).SummaryItem.SummaryValue
            t_pcs.Text = GV.Columns(6).SummaryItem.SummaryValue
            t_vol.Text = GV.Columns(7).SummaryItem.SummaryValue
            t_wt.Text = GV.Columns(8).SummaryItem.SummaryValue
            ' Estimated total is the rate times the mileage sum, converted late-bound under Option
            ' Strict Off. A rate of 2.5 and 400 give 1000. Non-numeric text raises an error that
            ' the Catch shows.
            t_allprice.Text = t_cost.Text * t_mlg.Text
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Queries the fixed field list with the current selstr, newest id first, binds the result to
    ''' Grid and then restyles GV. Being Public, it can be called from outside to refresh with the
    ''' last filter.
    ''' </summary>
    Public Sub DGBind()
        Dim db As New TalvaRix.OrderInfoDB
        Dim ds As New DataTable
        ' The position of each name in this list is what the column indices in b_search_Click and
        ' the export handler rely on.
        ds = db.InfoView("id,订单编号,订单状态,始发地,目的地,里程数,件数,体积,重量,取货时间,送达时间,发货客户,付款方式,运费,录单人,录单时间,发车时间,签收时间,签收人,签收描述,回单确认,确认人,确认时间,回单确认（财务）,确认人（财务）,财务确认时间,直接客户,收货客户,代理公司,其他客户", selstr, " order by id desc")
        Grid.DataSource = ds
        ds.Dispose()

        ' The style is reapplied on every bind, and formatOrderlistGV's return value replaces GV.
        Dim GvStye As New MelleNex.GVStyleBF.OrderListGVStyle
        GV = GvStye.formatOrderlistGV(GV)
        GvStye = Nothing
    End Sub


    ''' <summary>
    ''' Sets tb to t_des, then shows FormAreaList modally with this form passed in; any exception is
    ''' shown as a message.
    ''' </summary>
    Private Sub t_des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        Try
            tb = t_des
            Dim dlgF As New IxteTo.FormAreaList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same as t_des_ButtonClick, for t_dep.
    ''' </summary>
    Private Sub t_dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        Try
            tb = t_dep
            Dim dlgF As New IxteTo.FormAreaList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for t_agent, but opens FormClientList.
    ''' </summary>
    Private Sub t_agent_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_agent.ButtonClick
        Try
            tb = t_agent
            Dim dlgF As New IxteTo.FormClientList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for t_consignor with FormClientList.
    ''' </summary>
    Private Sub t_consignor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignor.ButtonClick
        Try
            tb = t_consignor
            Dim dlgF As New IxteTo.FormClientList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for t_consignee with FormClientList.
    ''' </summary>
    Private Sub t_consignee_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignee.ButtonClick
        Try
            tb = t_consignee
            Dim dlgF As New IxteTo.FormClientList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for t_motoNo, opening FormMotoList.
    ''' </summary>
    Private Sub t_motoNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motoNo.ButtonClick
        Try
            tb = t_motoNo
            Dim dlgF As New IxteTo.FormMotoList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for t_drivername, opening FormUserList.
    ''' </summary>
    Private Sub t_drivername_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        Try
            tb = t_drivername
            Dim dlgF As New IxteTo.FormUserList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for t_sales with FormUserList.
    ''' </summary>
    Private Sub t_sales_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_sales.ButtonClick
        Try
            tb = t_sales
            Dim dlgF As New IxteTo.FormUserList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Stores t_cost as the rate.
    ''' </summary>
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim db As New DBOP.DBOP
        ' With no WHERE clause, every row of oilcost gets the new value. Single quotes in the text
        ' are doubled.
        db.Update("update oilcost set oilcost='" & Replace(t_cost.Text, "'", "''") & "'")
        db.close()
        db.Dispose()
        MsgBox("保存成功！")
    End Sub

    ''' <summary>
    ''' Recomputes the estimate from the current t_cost and t_mlg without querying again. The same
    ''' conversion rules apply as in b_search_Click.
    ''' </summary>
    Private Sub b_rcalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_rcalc.Click
        t_allprice.Text = t_cost.Text * t_mlg.Text
    End Sub

    ''' <summary>
    ''' Clears the inputs inside GroupControl2 through ClearControl1, and shows any error as a
    ''' message.
    ''' </summary>
    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        Try
            ClearControl1(Me.GroupControl2)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, then disposes it.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same pattern for t_cs with FormClientList.
    ''' </summary>
    Private Sub t_cs_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_cs.ButtonClick
        Try
            tb = t_cs
            Dim dlgF As New IxteTo.FormClientList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '导出列表
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_print.Click
        ' Fills the DZList.xls template with the grid's selected rows, adds totals and a maker
        ' line, and saves as DZList1.xls. Excel is then left visible. With nothing selected, the
        ' handler returns before Excel starts.
        Dim xls As Excel.Application = Nothing
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub
            xls = New Excel.Application
            Dim Pv As String = System.Windows.Forms.Application.StartupPath & "\DZList.xls"
            Dim Sv As String = System.Windows.Forms.Application.StartupPath & "\DZList1.xls"
            ' Turning alerts off lets SaveAs overwrite an existing DZList1.xls without a prompt.
            xls.Application.DisplayAlerts = False
            xls.Visible = False
            Dim mybook As Excel.Workbook = xls.Workbooks.Open(Pv)
            Dim mysheet As Excel.Worksheet = mybook.Sheets(1)

            ' Running totals of 运费, 件数, 体积 and 重量 over the selected rows, printed in the summary
            ' row.
            Dim y1 As Decimal = 0
            Dim y2 As Decimal = 0
            Dim y3 As Decimal = 0
            Dim y4 As Decimal = 0
            Dim Rcount As Integer = GV.SelectedRowsCount
            If Rcount = 0 Then Exit Sub
            Rcount = Rcount - 1
            ' Selected row i goes to sheet row i+2, leaving row 1 of the template. Sheet columns A
            ' to O take the grid columns in the order listed below.
            For i As Integer = 0 To Rcount
                With GV
                    mysheet.Cells(i + 2, 1) = i + 1
                    mysheet.Cells(i + 2, 2) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(3))
                    mysheet.Cells(i + 2, 3) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(4))
                    mysheet.Cells(i + 2, 4) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(6))
                    mysheet.Cells(i + 2, 5) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(7))
                    mysheet.Cells(i + 2, 6) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(8))
                    mysheet.Cells(i + 2, 7) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(10))
                    mysheet.Cells(i + 2, 8) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(11))
                    mysheet.Cells(i + 2, 9) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(27))
                    mysheet.Cells(i + 2, 10) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(13))

                    mysheet.Cells(i + 2, 11) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(18)) '签收人
                    mysheet.Cells(i + 2, 12) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(17)) '签收时间
                    mysheet.Cells(i + 2, 13) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(26))
                    mysheet.Cells(i + 2, 14) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(28))
                    mysheet.Cells(i + 2, 15) = .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(29))
                    y1 = y1 + .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(13)) '运费
                    y2 = y2 + .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(6)) '件数
                    y3 = y3 + .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(7)) '体积
                    y4 = y4 + .GetRowCellValue(.GetSelectedRows()(i), GV.Columns(8)) '重量
                End With

            Next
            ' With n selected rows, Rcount is n-1: data fills rows 2 to n+1, totals go to row n+2
            ' and the maker line to row n+3. For example, 3 rows give data in rows 2 to 4, totals
            ' in row 5, the maker line in row 6, and borders on A1:O6.
            xls.Range("A1:O" & (Rcount + 4)).Borders.LineStyle = 1
            ' Each footer row is merged across A to O, so its text in column A spans the sheet
            ' width.
            xls.Range("A" & (Rcount + 3) & ":O" & (Rcount + 3)).MergeCells = True
            xls.Range("A" & (Rcount + 4) & ":O" & (Rcount + 4)).MergeCells = True
            mysheet.Cells(Rcount + 3, 1) = "总票数：" & Rcount + 1 & "票     总运费：" & y1 & " 元   总件数：" & y2 & "件   总体积：" & y3 & "立方米   总重量：" & y4 & "公斤"
            ' The maker line takes the user name from IxteTo.PublicInfo.UserInfo and the current
            ' date and time.
            mysheet.Cells(Rcount + 4, 1) = "制单人：" & IxteTo.PublicInfo.UserInfo.UserName & "    制单日期：" & Now
            xls.Cells(Rcount + 3, 1).HorizontalAlignment = 4
            xls.Cells(Rcount + 4, 1).HorizontalAlignment = 4
            ' The template is opened, never saved, and the output goes to the second file.
            mybook.SaveAs(Sv)
            xls.Visible = True
        Catch ex As Exception
            MsgBox("生成错误：" & Err.Description)
            ' On error, Excel is quit so that no hidden instance is left running.
            If Not xls Is Nothing Then xls.Quit()
        End Try


    End Sub

    ''' <summary>
    ''' Same pattern for t_other with FormClientList.
    ''' </summary>
    Private Sub t_other_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_other.ButtonClick
        Try
            tb = t_other
            Dim dlgF As New IxteTo.FormClientList
            dlgF.a = Me
            dlgF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
End Class
