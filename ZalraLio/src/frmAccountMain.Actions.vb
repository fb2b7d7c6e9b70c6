' Drives an accounts form: GV_RowCellStyle colours rows by status, b_search_Click builds a filter
' from the search controls and reloads the grid from accountsView, and the action handlers mark
' the selected rows as checked, closed, deleted, signed or invoiced. Every bulk action follows the
' same path: a Yes/No prompt, StrEqual tests on fixed column indexes of GV, then an SQL prefix
' ending in "where id in " handed to MassUpdate.Update with column 0. That column index layout
' comes from the column order of accountsView, so these handlers depend on it matching. None of
' the actions reload the grid afterwards, so changes show only after the next search.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting

Partial Public Class frmAccountMain
    Inherits IxteTo.FormCss

#Region "设置对帐、签字、销帐，以不同的颜色显示"
    ''' <summary>
    ''' The four tests run in order and each one overwrites the colour set before it. A row that is
    ''' both checked and signed ends up DarkBlue, and a missing bill number turns any row OrangeRed.
    ''' Selected rows are never recoloured, so they keep the grid's selection appearance.
    ''' </summary>
    Private Sub GV_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GV.RowCellStyle
        If (GV.GetDataRow(e.RowHandle).Item("对帐状态") = "1" And GV.IsRowSelected(e.RowHandle) = False) Then
            e.Appearance.ForeColor = Color.Red
        End If
        If (GV.GetDataRow(e.RowHandle).Item("销帐状态") = "1" And GV.IsRowSelected(e.RowHandle) = False) Then
            e.Appearance.ForeColor = Color.DarkGreen
        End If
        If (GV.GetDataRow(e.RowHandle).Item("签字状态") = "1" And GV.IsRowSelected(e.RowHandle) = False) Then
            e.Appearance.ForeColor = Color.DarkBlue
        End If
        ' The DBNull case is tested on its own so that the empty-string comparison below only ever
        ' sees a non-null value.
        If IsDBNull(GV.GetDataRow(e.RowHandle).Item("帐单编号")) Then
            If GV.IsRowSelected(e.RowHandle) = False Then e.Appearance.ForeColor = Color.OrangeRed
        Else
            If (GV.GetDataRow(e.RowHandle).Item("帐单编号") = "" And GV.IsRowSelected(e.RowHandle) = False) Then
                e.Appearance.ForeColor = Color.OrangeRed
            End If
        End If
    End Sub
#End Region

#Region "搜索"
    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click

        Try
            Dim db As DBOP.DBOP = New DBOP.DBOP
            Dim dt As DataTable
            Dim str, where As String
            where = ""
            ' Both an empty box and "0" mean no amount filter. The amount is matched against
            ' either the receivable or the payable column.
            If t_money.Text <> "" And t_money.Text <> "0" Then
                ' Converting through the invariant culture always writes a period as the decimal
                ' separator, whatever the user's locale. For example, "100.50" becomes "100.5",
                ' which gives " and (应收金额=100.5 or 应付金额=100.5)".
                Dim money As String = CDbl(t_money.Text).ToString(Globalization.CultureInfo.InvariantCulture)
                where = where & " and (应收金额=" & money & " or 应付金额=" & money & ")"
            End If

            ' Entries whose bill number is empty count as unbilled.
            If t_haveacc.Text = "已入帐" Then
                where = where & " and 帐单编号 <> '' "
            End If
            If t_haveacc.Text = "未入帐" Then
                where = where & " and 帐单编号 ='' "
            End If

            ' The number filters below are prefix matches: t_checkNo "CK01" gives 对帐编号 LIKE
            ' 'CK01%'. Single quotes are doubled so that typed text stays inside the literal.
            If t_checkNo.Text <> "" Then
                where = where & " and 对帐编号 LIKE '" & Replace(t_checkNo.Text, "'", "''") & "%'"
            End If
            If t_overNo.Text <> "" Then
                where = where & " and 销帐编号 LIKE '" & Replace(t_overNo.Text, "'", "''") & "%'"
            End If
            If t_orderno.Text <> "" Then
                where = where & " and 订单编号 LIKE '" & Replace(t_orderno.Text, "'", "''") & "%'"
            End If
            If t_invoiceNo.Text <> "" Then
                where = where & " and 发票号 LIKE '" & Replace(t_invoiceNo.Text, "'", "''") & "%'"
            End If
            If t_credenceNo.Text <> "" Then
                where = where & " and 凭证号 LIKE '" & Replace(t_credenceNo.Text, "'", "''") & "%'"
            End If

            ' The person and customer filters are exact matches, unlike the prefix matches above.
            ' The customer and fee-type boxes pass through LeftStr and RightStr before matching.
            If t_customerNo.Text <> "" Then
                where = where & " and 客户编号 ='" & Replace(IxteTo.StrOp.LeftStr(t_customerNo.Text), "'", "''") & "'"
            End If
            If t_inputPerson.Text <> "" Then
                where = where & " and 录入人 ='" & Replace(t_inputPerson.Text, "'", "''") & "'"
            End If
            If t_checkPerson.Text <> "" Then
                where = where & " and 对帐人 ='" & Replace(t_checkPerson.Text, "'", "''") & "'"
            End If
            If t_overPerson.Text <> "" Then
                where = where & " and 销帐人 ='" & Replace(t_overPerson.Text, "'", "''") & "'"
            End If
            If t_signPerson.Text <> "" Then
                where = where & " and 签字人 ='" & Replace(t_signPerson.Text, "'", "''") & "'"
            End If
            If t_feeTypeNo.Text <> "" Then
                where = where & " and 费用类型 ='" & Replace(IxteTo.StrOp.RightStr(t_feeTypeNo.Text), "'", "''") & "'"
            End If
            ' When the end date is blank it is filled with Now, which changes the control the user
            ' sees. The upper bound is midnight of the day after the end date, so records from the
            ' whole end day fall inside the range. The same pattern repeats for the check, close
            ' and sign dates.
            If t_inptdate1.Text <> "" Then
                If t_inptdate2.Text = "" Then
                    t_inptdate2.DateTime = Now
                End If
                where = where & " and 录入时间 between #" & t_inptdate1.Text & "# and #" & CDate(t_inptdate2.Text).AddDays(1).Date & "#"
            End If

            If t_checkDate1.Text <> "" Then
                If t_checkDate2.Text = "" Then
                    t_checkDate2.DateTime = Now
                End If
                where = where & " and 对帐时间 between #" & t_checkDate1.Text & "# and #" & CDate(t_checkDate2.Text).AddDays(1).Date & "#"
            End If
            If t_overDate1.Text <> "" Then
                If t_overDate2.Text = "" Then
                    t_overDate2.DateTime = Now
                End If
                where = where & " and 销帐时间 between #" & t_overDate1.Text & "# and #" & CDate(t_overDate2.Text).AddDays(1).Date & "#"
            End If
            If t_signDate1.Text <> "" Then
                If t_signDate2.Text = "" Then
                    t_signDate2.DateTime = Now
                End If
                where = where & " and 签字时间 between #" & t_signDate1.Text & "# and #" & CDate(t_signDate2.Text).AddDays(1).Date & "#"
            End If
            ' When the debit/credit choice starts with 0, the filter keeps rows with a zero
            ' receivable. When it starts with 1, it keeps rows with a zero payable.
            If t_debitCredit.Text <> "" Then
                If IxteTo.StrOp.LeftStr(t_debitCredit.Text) = 0 Then
                    where = where & " and 应收金额=0 "

                End If
                If IxteTo.StrOp.LeftStr(t_debitCredit.Text) = 1 Then
                    where = where & " and 应付金额=0"
                End If

            End If
            ' CInt throws on a non-numeric choice, and that error ends in the Catch below as a
            ' message box with no search run.
            If t_checkFlag.Text <> "" Then
                where = where & " and 对帐状态=" & CInt(IxteTo.StrOp.LeftStr(t_checkFlag.Text)) & " "

            End If
            If t_overFlag.Text <> "" Then
                where = where & " and 销帐状态=" & CInt(IxteTo.StrOp.LeftStr(t_overFlag.Text)) & " "

            End If
            If t_signTag.Text <> "" Then
                where = where & " and 签字状态=" & CInt(IxteTo.StrOp.LeftStr(t_signTag.Text)) & " "
            End If


            ' Every fragment above begins with " and ", so it can be appended directly after
            ' isdel=0. That condition also hides rows soft-deleted by SimpleButton6_Click.
            dt = db.search("select * from accountsView where isdel=0 " & where & " order by id desc").Tables(0)
            Grid.DataSource = dt
            Grid.MainView.UpdateCurrentRow()
            ' PopulateColumns rebuilds the columns from the new DataTable, so the hiding and width
            ' settings must come after it or they would be lost. Column 0 holds the id that the
            ' action handlers pass to Update.
            Grid.MainView.PopulateColumns()
            GV.Columns(0).Visible = False
            GV.Columns(26).Visible = False
            GV.Columns(1).Width = 90
            str = GV.DefaultRelationIndex

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub
#End Region

#Region "GV,双击增加明细"
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' Nothing happens without a selected row. The id in column 0 of the focused row tells
        ' frmAddFee which record to open.
        Dim focus As String = GV.FocusedValue()
        If GV.SelectedRowsCount = 0 Then
            Return

        End If
        Dim frm As New frmAddFee

        frm.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, GV.Columns(0))
        ' A user-right value of 0 for "EditAcc" leaves the dialog usable but with saving disabled.
        If IxteTo.GetRight.GetUserRight("EditAcc") = 0 Then
            frm.b_save.Enabled = False
        End If
        frm.ShowDialog()
    End Sub
#End Region

#Region "增加明细"
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim frm As New frmAddFee

        frm.ShowDialog()
    End Sub
#End Region

#Region "关闭"
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        ' The form is disposed straight after closing, so it cannot be shown again.
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

#Region "对帐"
    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        Dim checkNo, sql As String
        Try
            ' A result of 6 is DialogResult.Yes.
            If (MessageBox.Show("确认对帐，确定吗？", "对帐对话框", MessageBoxButtons.YesNo) = 6) Then
                Dim m As New IxteTo.UpdateData.MassUpdate
                ' Column 12 is compared with "1" and column 1 with ""; if either StrEqual call
                ' returns True, nothing is updated. Both operands of Or are always evaluated.
                If m.StrEqual(GV, 12, "1") Or m.StrEqual(GV, 1, "") Then
                    MsgBox("所选的帐单部分已经对帐或未生成帐单号，请重新选择对帐，本次对帐退出！")
                    Return
                End If
                ' The check number is requested only after the checks pass. The same number, time
                ' and user are written to every selected id.
                checkNo = ca.GetCode("checkNO")
                sql = "update accounts set checkflag='1', checkdate='" & Now & " ',checkperson='" & IxteTo.PublicInfo.UserInfo.UserName & "' ,checkno='" & checkNo & "' where id in  "
                ' Update receives the SQL ending in "id in " together with column index 0, the id
                ' column hidden by the search.
                m.Update(GV, sql, 0)
                MsgBox("对帐成功！")
                m = Nothing
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "销帐"
    Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
        Dim overNo, sql As String
        Try
            If (MessageBox.Show("确认销帐，确定吗？", "销帐对话框", MessageBoxButtons.YesNo) = 6) Then
                Dim m As New IxteTo.UpdateData.MassUpdate
                ' Column 16 is the same flag that SimpleButton9_Click reads as already closed.
                If m.StrEqual(GV, 16, "1") Or m.StrEqual(GV, 1, "") Then
                    MsgBox("所选的帐单部分已经销帐或未生成帐单号，请重新选择销帐，本次销帐退出！")
                    Return
                End If
                ' A second block stops the close when StrEqual finds "0" in column 6 and also in
                ' column 27 or column 28.
                If m.StrEqual(GV, 6, "0") And (m.StrEqual(GV, 27, "0") Or m.StrEqual(GV, 28, "0")) Then
                    MsgBox("所选的帐单部分未经操作和财务确认，请重新选择销帐，本次销帐退出！")
                    Return
                End If
                overNo = ca.GetCode("overNO")
                sql = "update accounts set overflag='1', overdate='" & Now & " ',overperson='" & IxteTo.PublicInfo.UserInfo.UserName & "',overno='" & overNo & "' where id in  "
                m.Update(GV, sql, 0)
                MsgBox("销帐成功！")
                m = Nothing
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "删除"
    Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
        Dim sql As String
        Try
            If (MessageBox.Show("确认删除，确定吗？", "删除话框", MessageBoxButtons.YesNo) = 6) Then
                Dim m As New IxteTo.UpdateData.MassUpdate
                ' Deletion is soft: isdel=1 removes the rows from future searches. The SQL also
                ' keeps overflag=0, so closed rows are left untouched at the database level too.
                If m.StrEqual(GV, 16, "1") Then
                    MsgBox("所选的帐单部分已经销帐，销帐后的帐单无法删除，请重新选择销帐，本次销帐退出！")
                    Return
                End If
                sql = "update accounts set isdel=1, deldate='" & Now & " ',delperson='" & IxteTo.PublicInfo.UserInfo.UserName & "' where overflag=0 and  id in  "
                m.Update(GV, sql, 0)
                MsgBox("删除成功！")
                m = Nothing
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "拆分帐单"
    Private Sub SimpleButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton9.Click
        Try
            ' Only the focused row is split, not every selected row.
            If GV.GetRowCellValue(GV.FocusedRowHandle, GV.Columns(16)) = "1" Then
                MessageBox.Show("该帐单已销帐，不能拆分！")

                Return
            End If
            Dim spid As New frmSpidAccount
            spid.id_tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, GV.Columns(0))
            ' Multiplying by 1 turns both amounts into numbers before adding them, so a row with
            ' 300 receivable and 0 payable passes 300 as the amount to split.
            spid.initData.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "应收金额") * 1 + GV.GetRowCellValue(GV.FocusedRowHandle, "应付金额") * 1

            spid.ShowDialog()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "签字"
    Private Sub SimpleButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton16.Click
        Dim frm As New frmaddsign
        ' Passing this form to the dialog gives it a reference back here. sign is Public, so code
        ' outside this form can call it.
        frm.frmaccount = Me
        frm.ShowDialog()
    End Sub
    Public Sub sign(ByVal signtag As String)
        Dim sql As String
        Try
            If (MessageBox.Show("确认要对所选的帐单签字吗？", "签字对话框", MessageBoxButtons.YesNo) = 6) Then
                ' The empty check comes after the confirmation prompt, so the user is asked first
                ' and then told the value is missing.
                If signtag.Length = 0 Then
                    MsgBox("签字状态不能为空")
                    Return
                End If
                sql = "update accounts set signTag='" & Replace(signtag.Trim, "'", "''") & "',signperson='" & IxteTo.PublicInfo.UserInfo.UserName & "',signdate='" & DateTime.Now & "' where id in "


                Dim m As New IxteTo.UpdateData.MassUpdate
                ' Unlike check and close, signing does not look at the current sign state, so rows
                ' can be signed again. Only rows without a bill number block it.
                If m.StrEqual(GV, 1, "") Then
                    MsgBox("所选的帐单未生成帐单编号,无法签字！")
                    Return
                End If
                m.Update(GV, sql, 0)
                m = Nothing
                MessageBox.Show("签字成功！")

            End If
        Catch ex As Exception
            MessageBox.Show("签字出错：" & Err.Description)
        End Try
    End Sub
#End Region

#Region "增加发票"
    Private Sub SimpleButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton18.Click
        Dim frm As New frmAddInvoice
        frm.frm = Me
        frm.ShowDialog()
    End Sub


    Public Sub addInvoice(ByVal invoiceno As String)
        Dim sql As String
        Try
            If (MessageBox.Show("确认要增加发票，确定吗？", "发票对话框", MessageBoxButtons.YesNo) = 6) Then
                sql = "update accounts set invoiceno='" & Replace(invoiceno, "'", "''") & "' where id in "

                Dim m As New IxteTo.UpdateData.MassUpdate
                ' Every selected row must have an empty column 20 and a bill number. A row that
                ' already has an invoice stops the whole batch, so existing numbers are never
                ' overwritten.
                If m.StrEqual(GV, 20, "") = False Or m.StrEqual(GV, 1, "") Then
                    MsgBox("所选的帐单部分已存在发票号或未生成帐单号，请重新选择，本次增加发票退出！")
                    Return
                End If
                m.Update(GV, sql, 0)
                m = Nothing
                MessageBox.Show("增加发票成功！")

            End If
        Catch ex As Exception
            MessageBox.Show("增加发票出错：" & Err.Description)
        End Try

    End Sub
#End Region

#Region "增加凭证"
    Public Sub addcredence(ByVal credenceno As String)
        Dim sql As String
        Try
            If (MessageBox.Show("确认要增加凭证，确定吗？", "凭证对话框", MessageBoxButtons.YesNo) = 6) Then
                sql = "update accounts set credenceno='" & Replace(credenceno, "'", "''") & "' where id in "

                Dim m As New IxteTo.UpdateData.MassUpdate
                ' This follows the same rule as the invoice handler, but for column 21: an
                ' existing voucher number, or a missing bill number, cancels the batch.
                If m.StrEqual(GV, 21, "") = False Or m.StrEqual(GV, 1, "") Then
                    MsgBox("所选的帐单部分已存在凭证号或未生成帐单号，请重新选择，本次增加凭证退出！")
                    Return
                End If
                m.Update(GV, sql, 0)
                m = Nothing
                MessageBox.Show("增加凭证成功！")

            End If
        Catch ex As Exception
            MessageBox.Show("增加凭证出错：" & Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' The dialog gets this form as frm, so code outside this form can reach addcredence.
    ''' </summary>
    Private Sub SimpleButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton17.Click
        Dim frm As New frmAddCredence
        frm.frm = Me
        frm.ShowDialog()
    End Sub
#End Region

#Region "获取查询机构编码"
    Private Sub t_feeTypeNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_feeTypeNo.ButtonClick
        ' Each lookup handler assigns its own editor to tb before opening the list dialog, and
        ' passes this form through the dialog's a field.
        tb = t_feeTypeNo
        Dim frm As New IxteTo.FormFeeTypeList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub t_inputPerson_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_inputPerson.ButtonClick
        ' This uses the same user list as the other person lookups; only the editor assigned to tb
        ' differs.
        tb = t_inputPerson

        Dim frm As New IxteTo.FormUserList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub t_overPerson_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_overPerson.ButtonClick
        tb = t_overPerson

        Dim frm As New IxteTo.FormUserList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub t_signPerson_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_signPerson.ButtonClick
        tb = t_signPerson

        Dim frm As New IxteTo.FormUserList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub t_customerNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_customerNo.ButtonClick
        ' The customer lookup uses FormClientList. Its value is later matched through LeftStr in
        ' the search.
        tb = t_customerNo

        Dim frm As New IxteTo.FormClientList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub t_checkPerson_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_checkPerson.ButtonClick
        tb = t_checkPerson
        Dim frm As New IxteTo.FormUserList
        frm.a = Me
        frm.ShowDialog()

    End Sub

#End Region
End Class
