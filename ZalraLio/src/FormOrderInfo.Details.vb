' Event handlers for an order-details form that fill contact details when client or driver boxes
' lose focus, open picker dialogs, and manage the cargo, trace, fee and cs grids tied to the
' current order number. Each picker handler first stores its target editor in tb, then opens a
' list dialog that receives this form through its a field. Each grid is reloaded by a DGBind
' method that queries rows matching t_orderno and then applies column formatting. Add, edit and
' delete handlers rebind a grid only when the dialog returns DialogResult.Yes or the delete helper
' returns True.
Imports IxteTo.StrOp
Imports IxteTo.Constant
Imports TalvaRix
Imports IxteTo.FormCss
Imports System.Data.SqlClient

Partial Public Class FormOrderInfo
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "
#End Region

#Region "select object"

    ''' <summary>
    ''' Runs only for non-empty text; the part LeftStr extracts is the client key handed to
    ''' bf.ViewClientInfo, together with the A-side telephone, name and address editors.
    ''' </summary>
    Private Sub t_consignor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_consignor.LostFocus
        Try
            If (t_consignor.Text = "") Then
                Exit Sub
            End If

            Dim sn As String = LeftStr(t_consignor.Text)
            Dim sname As String = RightStr(t_consignor.Text)

            bf.ViewClientInfo(sn, t_tela, t_namea, t_addra)

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup as the consignor handler, but it hands over the B-side editors t_telb, t_nameb
    ''' and t_addrb.
    ''' </summary>
    Private Sub t_consignee_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_consignee.LostFocus
        Try
            If (t_consignee.Text = "") Then
                Exit Sub
            End If

            Dim sn As String = LeftStr(t_consignee.Text)
            Dim sname As String = RightStr(t_consignee.Text)

            bf.ViewClientInfo(sn, t_telb, t_nameb, t_addrb)

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_mlg_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles b_mlg.ButtonClick
        Try
            ' tb must be set before ShowDialog, because the dialog only gets this form through f.a
            ' and tb is what marks which editor this request is for.
            tb = t_mlg

            Dim f As New IxteTo.FormMlgList
            f.a = Me
            f.ShowDialog()
            ' The modal dialog has closed by this point, so it is disposed here rather than left
            ' to the finalizer.
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_motoNo_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motoNo.ButtonClick
        Try
            tb = t_motoNo

            Dim f As New IxteTo.FormMotoList
            f.a = Me
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_drivername_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        Try

            ' Driver and party pickers open the same FormUserList, so the value in tb is the only
            ' thing that tells the two requests apart.
            tb = t_drivername

            Dim f As New IxteTo.FormUserList
            f.a = Me
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_partyname_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_partyname.ButtonClick
        Try
            tb = t_partyname

            Dim f As New IxteTo.FormUserList
            f.a = Me
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_price_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles b_price.ButtonClick
        Try
            ' Unlike the other pickers, the price list is a local FormPriceList rather than one
            ' from IxteTo.
            tb = t_price

            Dim f As New FormPriceList
            f.a = Me
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_drivername_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_drivername.LostFocus
        Try
            If (t_drivername.Text = "") Then
                Exit Sub
            End If

            ' The whole text is passed as the user key, unlike the client lookups, which split the
            ' text with LeftStr first.
            Dim user As String = t_drivername.Text

            bf.ViewDriverTel(user, t_drivertel)

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so an exception from ViewMlg is not caught in this handler; the
    ''' mileage comes from the transport type, destination and departure texts, in that order.
    ''' </summary>
    Private Sub l_mlg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_mlg.Click
        Dim autp As New MelleNex.AutoPrice
        t_mlg.EditValue = autp.ViewMlg(s_transportType.Text, t_des.Text, t_dep.Text)

    End Sub
#End Region

#Region "clear"
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        ' An id of "0" clears all six containers; because "0" is also non-empty, the second block
        ' then runs as well.
        If (l_id.Text = "0") Then
            ClearControl1(GroupControl2)
            ClearControl1(GroupControl4)
            ClearControl1(GroupControl5)
            ClearControl1(GroupControl1)
            ClearControl1(PanelControl1)
            ClearControl1(PanelControl3)
        End If

        ' For any non-empty id other than "0", only the second block runs: PanelControl3 is left
        ' as it is and the order number is put back; an empty id clears nothing.
        If (l_id.Text <> "") Then
            Dim sys1 As String
            ' The order number is saved before clearing so the form stays tied to the same order.
            sys1 = t_orderno.Text

            ClearControl1(GroupControl2)
            ClearControl1(GroupControl4)
            ClearControl1(GroupControl5)
            ClearControl1(GroupControl1)
            ClearControl1(PanelControl1)

            t_orderno.Text = sys1
        End If
    End Sub
#End Region

#Region "cargo"
    Private Sub b_addcargo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addcargo.Click
        Try
            ' An enabled order-number box is taken to mean the order has not been saved yet, and
            ' child records need a saved order number.
            If (t_orderno.Enabled = True) Then
                MsgBox("请先保存订单信息！")
                Exit Sub
            End If

            Dim f As New FormOrderCargo
            ' The dialog is pre-filled with the order number and with the cargo name and package
            ' already typed on this form.
            f.l_orderno.Text = t_orderno.Text
            f.t_cargoname.Text = t_cargoname.Text
            f.t_package.Text = t_package.Text

            If (f.ShowDialog() = DialogResult.Yes) Then
                CargoDGBind()
            End If
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_editcargo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_editcargo.Click
        Try
            Dim f As New FormOrderCargo
            ' The dialog is keyed by the focused row's id; an empty id means there is no row to
            ' edit, so the dialog is not shown.
            f.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            If (f.l_id.Text = "") Then
                Exit Sub
            End If

            If (f.ShowDialog() = DialogResult.Yes) Then
                CargoDGBind()
            End If
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_deletecargo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_deletecargo.Click
        Try
            Dim c As New IxteTo.DeleteInfo

            ' The grid is reloaded only when DeleteData reports True for the "ordercargo" table.
            If (c.DeleteData(GV, "ordercargo") = True) Then
                CargoDGBind()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "trace"
    Private Sub b_addtrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addtrace.Click
        Try
            If (t_orderno.Enabled = True) Then
                MsgBox("请先保存订单信息！")
                Exit Sub
            End If

            Dim f As New FormTraceInfo
            f.l_orderno.Text = t_orderno.Text

            If (f.ShowDialog() = DialogResult.Yes) Then
                TraceDGBind()
            End If
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub b_edittrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edittrace.Click
        Try
            Dim f As New FormTraceInfo
            f.l_id.Text = GV2.GetRowCellValue(GV2.FocusedRowHandle, "id")

            If (f.l_id.Text = "") Then
                Exit Sub
            End If

            If (f.ShowDialog() = DialogResult.Yes) Then
                TraceDGBind()
            End If
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_deletetrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_deletetrace.Click
        Try
            Dim c As New IxteTo.DeleteInfo

            If (c.DeleteData(GV2, "ordertrace") = True) Then
                TraceDGBind()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Single quotes in the order number are doubled before it goes into the filter, so A'1 becomes
    ''' '订单编号='A''1''; an empty order number returns before DataSource is set, leaving the grid as
    ''' it was.
    ''' </summary>
    Sub CargoDGBind()
        Dim inb As DataTable
        Dim ic As New CargoInfoDB
        inb = New DataTable

        If (t_orderno.Text = "") Then Exit Sub

        inb = ic.InfoView("id,品名,包装方式,件数,重量,体积,配载单号,备注", " and 订单编号='" & Replace(t_orderno.Text, "'", "''") & "'", " order by id desc")

        Grid.DataSource = inb
        inb.Dispose()


        ' Formatting runs after binding, so it applies to the view of the newly bound table.
        Dim gvStyle As New MelleNex.GVStyleBF.OrderInfoGV
        gvStyle.formatCargolistGV(GV)
        gvStyle = Nothing
    End Sub

    Sub TraceDGBind()
        Dim inb As DataTable
        Dim it As New OrderTraceDB
        inb = New DataTable

        If (t_orderno.Text = "") Then Exit Sub

        ' Trace rows are fetched with every column, unlike the cargo query, which names its
        ' columns.
        inb = it.InfoView("*", " and 订单编号='" & Replace(t_orderno.Text, "'", "''") & "'", " order by id desc")

        Grid2.DataSource = inb
        inb.Dispose()


        Dim gvStyle As New MelleNex.GVStyleBF.OrderTraceGV
        gvStyle.formatOrderTraceGV(GV2)
        gvStyle = Nothing
    End Sub
#End Region

#Region "fee"
    ''' <summary>
    ''' Queries accountsView directly, keeping only rows with isdel=0; an empty order number binds
    ''' an empty table, so the fee grid is cleared, whereas the other binders leave their grid
    ''' untouched.
    ''' </summary>
    Sub FeeDGBind()
        Dim db As New DBOP.DBOP
        Dim inb As DataTable
        inb = New DataTable

        If (t_orderno.Text = "") Then
            inb.Clear()
        Else
            ' Column order matters here: the edit and delete handlers read id at position 0 and
            ' 帐单编号 at position 3.
            inb = db.search("select id,对帐状态,销帐状态,帐单编号,费用类型,帐单对象,应收金额,应付金额,对帐编号,销帐编号,发票号,凭证号,备注 from accountsView where isdel=0 and 订单编号='" & Replace(t_orderno.Text, "'", "''") & "' order by id desc").Tables(0)
        End If

        Grid1.DataSource = inb
        inb.Dispose()


        Dim gvStyle As New MelleNex.GVStyleBF.OrderFeeGVStyle
        gvStyle.formatOrderFeeGV(GV1)
        gvStyle = Nothing
    End Sub
#End Region

#Region "cs"
    ''' <summary>
    ''' Same pattern as the trace binder, reading from CsListDB into Grid3 and formatting GV3.
    ''' </summary>
    Sub CsDGBind()
        Dim inb As DataTable
        Dim it As New CsListDB
        inb = New DataTable

        If (t_orderno.Text = "") Then Exit Sub

        inb = it.InfoView("*", " and 订单编号='" & Replace(t_orderno.Text, "'", "''") & "'", " order by id desc")

        Grid3.DataSource = inb
        inb.Dispose()

        Dim gvStyle As New MelleNex.GVStyleBF.OrderCsGV
        gvStyle.formatOrderCsGV(GV3)
        gvStyle = Nothing
    End Sub

#End Region

#Region "费用"
    Private Sub b_addaccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addaccounts.Click
        Try
            If (t_orderno.Enabled = True) Then
                MsgBox("请先保存订单信息！")
                Exit Sub
            End If

            Dim f As New FormAddOrderFee
            f.l_orderno.Text = t_orderno.Text

            If (f.ShowDialog() = DialogResult.Yes) Then
                FeeDGBind()
            End If
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_editaccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_editaccounts.Click
        Try
            Dim f As New FormAddOrderFee
            ' The id is read by column position, so it depends on the select list in FeeDGBind
            ' keeping id first.
            f.l_id.Text = GV1.GetRowCellValue(GV1.FocusedRowHandle, GV1.Columns(0)) 'id
            f.l_orderno.Text = t_orderno.Text

            If (f.l_id.Text = "") Then
                Exit Sub
            End If

            ' A fee whose bill number (column 3) is non-empty has already been billed, so editing
            ' stops and the user is sent to finance.
            If (GV1.GetRowCellValue(GV1.FocusedRowHandle, GV1.Columns(3)) <> "") Then '帐单编号
                MsgBox("此费用已生成帐单,修改请联系财务！")
                Exit Sub
            End If

            If (f.ShowDialog() = DialogResult.Yes) Then
                FeeDGBind()
            End If
            f.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_deleteaccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_deleteaccounts.Click
        Try
            ' With no rows selected there is nothing to check or delete.
            If (GV1.SelectedRowsCount = 0) Then Exit Sub

            Dim union As New IxteTo.UpdateData.MassUpdate
            ' A True result from StrEmpty on column 3 across the selection stops the delete,
            ' because the message treats it as some selected fee already being billed.
            If (union.StrEmpty(GV1, 3, "") = True) Then
                MsgBox("所选费用中已生成帐单,删除请联系财务！")
                Exit Sub
            End If

            union = Nothing


            Dim c As New IxteTo.DeleteInfo

            ' This handler uses DeleteData1 on the "accounts" table, where the other grids use
            ' DeleteData, and it rebinds only on True.
            If (c.DeleteData1(GV1, "accounts") = True) Then
                FeeDGBind()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "群发邮件"
    ''' <summary>
    ''' Mail needs a saved order number; the dialog's result is not checked, and no grid is rebound
    ''' afterwards.
    ''' </summary>
    Private Sub b_email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_email.Click
        Try
            If (t_orderno.Enabled = True) Then
                MsgBox("请先保存订单！")
                Exit Sub
            End If

            Dim f As New FormSendMail
            f.l_orderno.Text = t_orderno.Text
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
            ' The error message is prefixed with fixed text, unlike the other handlers, which show
            ' only Err.Description.
            MsgBox("打开文件错误" & Err.Description)
        End Try
    End Sub
#End Region

End Class
