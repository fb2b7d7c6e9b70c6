' An order-entry form that collects shipment, cargo, pricing and party details and saves them as a
' new order. On load, and again after a save when the user chooses to continue, the order-number
' editor is filled from CodeAdmDB.GetCode("order"). Each lookup button stores its target editor in
' the shared tb member, passes this form as the dialog's a member and shows a picker modally.
' Leaving some fields fills dependent ones, and double-clicking two labels computes price or
' mileage. Saving reads every editor into strings, sends them to OrderInfoBF.SaveUpdateInfo, and
' on success calls FileSrc.setDocuments with the order number.
Imports MelleNex
Imports IxteTo
Imports TalvaRix
Public Class FormEasyOrder
    Inherits IxteTo.FormCss

    ''' <summary>
    ''' Form-level business object used by the consignor/consignee LostFocus handlers and the price
    ''' label; b_save_Click creates its own local instance instead.
    ''' </summary>
    Dim bf As New MelleNex.OrderInfoBF
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order number is drawn from the code generator under the "order" key before the user
    ''' types anything, so t_orderno already has a value when saving.
    ''' </summary>
    Private Sub FormEasyOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c As New TalvaRix.CodeAdmDB
        t_orderno.EditValue = c.GetCode("order")
    End Sub
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim Addtime As String
            Dim Editor As String
            Dim EditTime As String
            Dim Checker As String
            Dim CheckTime As String
            ' ReplaceYH is applied only to free-text fields; numeric, date and time fields go
            ' through as raw text, so any conversion or validation is left to SaveUpdateInfo.
            Dim orderno As String = StrOp.ReplaceYH(t_orderno.Text)
            Dim custno As String = StrOp.ReplaceYH(t_custno.Text)
            Dim stransType As String = (s_transportType.Text)
            Dim rv_des As String = StrOp.ReplaceYH(t_des.Text)
            Dim rv_dep As String = StrOp.ReplaceYH(t_dep.Text)
            Dim itravlmlg As String = t_mlg.Text
            Dim takedate As String = t_takedate.Text
            Dim taketime As String = t_taketime.Text
            Dim senddate As String = t_senddate.Text
            Dim sendtime As String = t_sendtime.Text
            Dim sv_cargotype As String = StrOp.ReplaceYH(t_cargotype.Text)
            Dim sv_cargoname As String = StrOp.ReplaceYH(t_cargoname.Text)
            Dim sv_package As String = StrOp.ReplaceYH(t_package.Text)
            Dim iv_pcs As String = t_pcs.Text
            Dim cargovol As String = t_vol.Text
            Dim cargowt As String = t_wt.Text
            Dim icargocalcvol As String = t_calcvol.Text
            Dim icargocalcwt As String = t_calcwt.Text
            Dim sv_pricetype As String = t_pricetype.Text
            Dim iv_price As String = t_price.Text
            Dim isv_optype As String = t_optype.Text
            ' The path and the bill number (iv_billno below) are always sent as empty strings from
            ' this form.
            Dim iv_path As String = ""
            Dim iv_sales As String = StrOp.ReplaceYH(t_sales.Text)
            ' Combined picker fields are split with LeftStr and RightStr; here the left part is
            ' passed as the agent and the right part as its id, and consignor, consignee and
            ' customer follow the same pattern.
            Dim iv_agent As String = StrOp.LeftStr(t_agent.Text)
            Dim iv_agentid As String = StrOp.RightStr(t_agent.Text)
            Dim isv_consignor As String = StrOp.LeftStr(t_consignor.Text)
            Dim isv_consignorid As String = StrOp.RightStr(t_consignor.Text)
            Dim consignortel As String = StrOp.ReplaceYH(t_tela.Text)
            Dim consignoraddr As String = StrOp.ReplaceYH(t_addra.Text)
            Dim consignorname As String = StrOp.ReplaceYH(t_namea.Text)
            Dim isv_consignee As String = StrOp.LeftStr(t_consignee.Text)
            Dim isv_consigneeid As String = StrOp.RightStr(t_consignee.Text)
            Dim consigneetel As String = StrOp.ReplaceYH(t_telb.Text)
            Dim consigneeaddr As String = StrOp.ReplaceYH(t_addrb.Text)
            Dim consigneename As String = StrOp.ReplaceYH(t_nameb.Text)
            Dim iv_customer As String = StrOp.LeftStr(t_cs.Text)
            Dim iv_customerno As String = StrOp.RightStr(t_cs.Text)
            Dim iv_billno As String = ""
            ' EditTime, Editor, Checker and CheckTime are declared but never assigned, so they
            ' reach SaveUpdateInfo as Nothing.
            Addtime = PublicInfo.UserInfo.UserCode '新增时就添加某某最后由谁新增，车辆将不再用AddTime
            Dim bf As New MelleNex.OrderInfoBF

            ' The first argument is the literal "0", and the t_orderno control itself is passed
            ' alongside the text values, followed by two empty strings; the Boolean result decides
            ' whether anything after this runs.
            Dim tf As Boolean = bf.SaveUpdateInfo("0", orderno, custno, stransType, rv_des, rv_dep, itravlmlg, takedate, taketime, senddate, sendtime, _
                sv_cargotype, sv_cargoname, sv_package, iv_pcs, cargovol, cargowt, icargocalcvol, icargocalcwt, sv_pricetype, iv_price, _
                isv_optype, iv_path, iv_sales, iv_agent, iv_agentid, isv_consignor, isv_consignorid, consignortel, consignoraddr, consignorname, _
                isv_consignee, isv_consigneeid, consigneetel, consigneeaddr, consigneename, iv_billno, Addtime, EditTime, Editor, _
                Checker, CheckTime, iv_customer, iv_customerno, t_orderno, "", "")
            '修改成功，返回判断
            If tf = True Then
                ' Only after a successful save is setDocuments called with the cleaned order
                ' number; a False result leaves the method silently with no message.
                Dim fs As New IxteTo.FileSrc
                fs.setDocuments(orderno)
                fs = Nothing
            Else
                Exit Sub
            End If
            '新增成功
            If tf = True Then
                ' Yes clears the four group panels and fetches a fresh order number so the next
                ' order starts clean; No closes and disposes the form.
                If MsgBox("保存成功，是否继续使用窗口？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                    ClearControl1(Me.GroupControl2)
                    ClearControl1(Me.GroupControl4)
                    ClearControl1(Me.GroupControl5)
                    ClearControl1(Me.GroupControl1)
                    Dim c As New TalvaRix.CodeAdmDB
                    t_orderno.EditValue = c.GetCode("order")
                Else
                    Me.Close()
                    Me.Dispose()
                End If
            End If
        Catch ex As Exception
            ' Err.Description is used instead of ex.Message; inside a Catch block the legacy Err
            ' object describes the same caught exception.
            MsgBox("保存失败：" + Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Picker pattern shared by the lookup handlers below: tb marks which editor the selection is
    ''' for, and the dialog gets this form through its a member.
    ''' </summary>
    Private Sub t_consignor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignor.ButtonClick
        Try
            tb = Me.t_consignor
            Dim frm As New IxteTo.FormClientList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_consignee_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignee.ButtonClick
        Try
            tb = Me.t_consignee
            Dim frm As New IxteTo.FormClientList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' An empty consignor is skipped, so clearing the field does not trigger a lookup.
    ''' </summary>
    Private Sub t_consignor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_consignor.LostFocus
        Try
            If Me.t_consignor.Text = "" Then
                Exit Sub
            End If
            Dim clientId As String = StrOp.LeftStr(Me.t_consignor.Text)
            Dim clientName As String = StrOp.RightStr(Me.t_consignor.Text)
            ' The left part of the combined text is used as the client id, and the phone, name and
            ' address editors are handed over for ViewClientInfo to fill.
            bf.ViewClientInfo(clientId, Me.t_tela, Me.t_namea, Me.t_addra)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_consignee_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_consignee.LostFocus
        Try
            If Me.t_consignee.Text = "" Then
                Exit Sub
            End If
            Dim clientId As String = StrOp.LeftStr(Me.t_consignee.Text)
            Dim clientName As String = StrOp.RightStr(Me.t_consignee.Text)
            ' Same lookup as for the consignor, but filling the consignee's phone, name and
            ' address editors.
            bf.ViewClientInfo(clientId, Me.t_telb, Me.t_nameb, Me.t_addrb)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Dispose after Close releases the form and its controls as soon as the user exits.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Unlike the continue branch of a save, clearing does not request a new order number.
    ''' </summary>
    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        IxteTo.FormCss.ClearControl1(Me.GroupControl2)
        IxteTo.FormCss.ClearControl1(Me.GroupControl4)
        IxteTo.FormCss.ClearControl1(Me.GroupControl5)
        IxteTo.FormCss.ClearControl1(Me.GroupControl1)
    End Sub
    ''' <summary>
    ''' Destination and departure (next handler) use the same area picker, told apart only by which
    ''' editor is stored in tb.
    ''' </summary>
    Private Sub t_des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        Try
            tb = Me.t_des
            Dim frm As New IxteTo.FormAreaList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        Try
            tb = Me.t_dep
            Dim frm As New IxteTo.FormAreaList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Here the price editor is the target, while the button is a separate control.
    ''' </summary>
    Private Sub b_price_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles b_price.ButtonClick
        Try
            tb = Me.t_price
            Dim frm As New FormPriceList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_mlg_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles b_mlg.ButtonClick
        Try
            tb = Me.t_mlg
            Dim frm As New IxteTo.FormMlgList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_sales_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_sales.ButtonClick
        Try
            tb = Me.t_sales
            Dim frm As New IxteTo.FormUserList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_optype_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_optype.ButtonClick
        Try
            tb = Me.t_optype
            Dim frm As New IxteTo.FormOpTypeList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_package_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_package.ButtonClick
        Try
            tb = Me.t_package
            Dim frm As New IxteTo.FormPackageList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_cargotype_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_cargotype.ButtonClick
        Try
            tb = Me.t_cargotype
            Dim frm As New IxteTo.FormCargoTypeList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Price uses the calculated volume and weight rather than the raw ones, passed to CalcPrice in
    ''' the order destination, departure, price type, weight, volume.
    ''' </summary>
    Private Sub l_price_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_price.DoubleClick
        Try
            Dim rv_des As String = StrOp.ReplaceYH(t_des.Text)
            Dim rv_dep As String = StrOp.ReplaceYH(t_dep.Text)
            Dim itravlmlg As String = t_mlg.Text
            Dim cargovol As String = t_calcvol.Text
            Dim cargowt As String = t_calcwt.Text
            Dim sv_pricetype As String = t_pricetype.Text
            t_price.Text = bf.CalcPrice(rv_des, rv_dep, sv_pricetype, cargowt, cargovol)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Agent and customer (next handler) reuse the client picker, but unlike consignor and
    ''' consignee they have no LostFocus auto-fill.
    ''' </summary>
    Private Sub t_agent_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_agent.ButtonClick
        Try
            tb = Me.t_agent
            Dim frm As New IxteTo.FormClientList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_cs_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_cs.ButtonClick
        Try
            tb = Me.t_cs
            Dim frm As New IxteTo.FormClientList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Seeds the calculated weight from the raw weight only when the calculated value is "0" or
    ''' empty; for example raw "12.5" with calculated "" gives "12.5", while a calculated "10" is
    ''' left unchanged.
    ''' </summary>
    Private Sub t_wt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_wt.LostFocus
        Try
            If t_calcwt.Text = "0" Or t_calcwt.Text = "" Then
                t_calcwt.Text = t_wt.Text
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The same seeding rule applies to volume: a manually entered calculated volume other than "0"
    ''' is never overwritten.
    ''' </summary>
    Private Sub t_vol_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_vol.LostFocus
        Try
            If t_calcvol.Text = "0" Or t_calcvol.Text = "" Then
                t_calcvol.Text = t_vol.Text
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Mileage is looked up from transport type, destination and departure using the raw editor
    ''' text, without the ReplaceYH cleaning applied at save time.
    ''' </summary>
    Private Sub l_mlg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_mlg.DoubleClick
        Try
            Dim a As New MelleNex.AutoPrice
            Me.t_mlg.EditValue = a.ViewMlg(Me.s_transportType.Text, Me.t_des.Text, Me.t_dep.Text)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
End Class
