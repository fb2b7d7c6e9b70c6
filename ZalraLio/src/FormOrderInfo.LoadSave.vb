Imports IxteTo
Imports TalvaRix
Imports MelleNex

Partial Public Class FormOrderInfo
    Inherits FormCss
    ''' <summary>
    ''' Runs when the form loads and again after a successful save. Buttons are disabled first from
    ''' the user's rights, then l_id.Text decides the mode: empty means a new order, any other text
    ''' is the key of an existing order whose row fills every editor and whose four grids are bound.
    ''' </summary>
    Private Sub OrderInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '权限控制
            If GetRight.GetUserRight("ordersign") = 0 Then b_sign.Enabled = False
            ' Each button is turned off only when its right returns 0, and any other value leaves
            ' its designer state. Cargo, fee, trace and cs buttons come in add/edit/delete
            ' triples, and each triple shares one right code, so granting that code enables all
            ' three together.
            If GetRight.GetUserRight("ordergo") = 0 Then b_motogo.Enabled = False
            If GetRight.GetUserRight("OrderDocuments") = 0 Then b_opendocuments.Enabled = False
            If GetRight.GetUserRight("OrderExcel") = 0 Then b_createexcel.Enabled = False
            If GetRight.GetUserRight("OrderSend") = 0 Then b_email.Enabled = False
            If GetRight.GetUserRight("OrderCargoAdm") = 0 Then b_addcargo.Enabled = False
            If GetRight.GetUserRight("OrderCargoAdm") = 0 Then b_editcargo.Enabled = False
            If GetRight.GetUserRight("OrderCargoAdm") = 0 Then b_deletecargo.Enabled = False
            If GetRight.GetUserRight("OrderFeeAdm") = 0 Then b_addaccounts.Enabled = False
            If GetRight.GetUserRight("OrderFeeAdm") = 0 Then b_editaccounts.Enabled = False
            If GetRight.GetUserRight("OrderFeeAdm") = 0 Then b_deleteaccounts.Enabled = False
            If GetRight.GetUserRight("OrderTraceAdm") = 0 Then b_addtrace.Enabled = False
            If GetRight.GetUserRight("OrderTraceAdm") = 0 Then b_edittrace.Enabled = False
            If GetRight.GetUserRight("OrderTraceAdm") = 0 Then b_deletetrace.Enabled = False
            If GetRight.GetUserRight("OrderCsAdm") = 0 Then b_addcs.Enabled = False
            If GetRight.GetUserRight("OrderCsAdm") = 0 Then b_editcs.Enabled = False
            If GetRight.GetUserRight("OrderCsAdm") = 0 Then b_delcs.Enabled = False

            ' id is captured before the next block changes l_id, so for a new order it stays
            ' empty. Setting l_id to "0" therefore does not trigger the record-loading branch
            ' below, and the grids are left unbound.
            Dim id As String = l_id.Text
            Dim dt As New DataTable
            If id.Length = 0 Then
                l_id.Text = "0"
                ' The order number editor stays editable for a new order and is prefilled with the
                ' value ca.GetCode returns for "order".
                t_orderno.EditValue = ca.GetCode("order")
            End If


            If id.Length > 0 Then
                ' An existing order's number is locked so the saved key cannot be changed here.
                ' Only the first row of the result is used; if no row matches, Rows(0) throws and
                ' the Catch shows the message, leaving the editors as they were.
                t_orderno.Enabled = False
                dt = da.Info("*", " and id=" & id, "")
                Dim row As DataRow = dt.Rows(0)
                t_orderno.EditValue = row("orderNo")
                t_custno.EditValue = row("custNo")
                s_transportType.EditValue = row("transportType")
                t_des.EditValue = row("des")
                t_dep.EditValue = row("dep")
                t_mlg.EditValue = row("mlg")
                ' Each stored timestamp fills two editors, a date part and a time-of-day part,
                ' which b_save_Click later sends back as separate texts.
                t_takedate.EditValue = CDate(row("taketime")).Date
                t_taketime.EditValue = CDate(row("taketime")).TimeOfDay
                t_senddate.EditValue = CDate(row("sendTime")).Date
                t_sendtime.EditValue = CDate(row("sendTime")).TimeOfDay
                t_cargotype.EditValue = row("cargoType")
                t_cargoname.EditValue = row("cargoName")
                t_package.EditValue = row("package")
                t_pcs.EditValue = row("pcs")
                t_vol.EditValue = row("vol")
                t_wt.EditValue = row("wt")
                t_calcvol.EditValue = row("calcVol")
                t_calcwt.EditValue = row("calcwt")
                t_pricetype.EditValue = row("priceType")
                t_price.Text = row("Price")
                t_optype.EditValue = row("opType")
                t_paytype.EditValue = row("paytype")
                t_sales.EditValue = row("sales")
                '防止代理客户是人时出错
                If row("agentno") <> "" Then
                    ' An editor shows "number/name" when a number exists, e.g. agentno "A7" with
                    ' agentName "North" gives "A7/North". With an empty number only the name is
                    ' shown, so no leading "/" appears. The same pattern follows for cs, other,
                    ' consignor and consignee.
                    t_agent.EditValue = row("agentno") + "/" + row("agentName")
                Else
                    t_agent.EditValue = row("agentName")
                End If
                If row("csno") <> "" Then
                    t_cs.EditValue = row("csno") + "/" + row("csname")
                Else
                    t_cs.EditValue = row("csname")
                End If
                If row("otherno") <> "" Then
                    t_other.EditValue = row("otherno") + "/" + row("othername")
                Else
                    t_other.EditValue = row("othername")
                End If
                If row("consignorNo") <> "" Then
                    t_consignor.EditValue = row("consignorNo") + "/" + row("consignorName")
                Else
                    t_consignor.EditValue = row("consignorName")
                End If
                t_tela.EditValue = row("consignorTel")
                t_addra.EditValue = row("consignorAddr")
                t_namea.EditValue = row("consignorMan")
                If row("consigneeNo") <> "" Then
                    t_consignee.EditValue = row("consigneeNo") + "/" + row("consigneeName")
                Else
                    t_consignee.EditValue = row("consigneeName")
                End If
                t_telb.EditValue = row("consigneeTel")
                t_addrb.EditValue = row("consigneeAddr")
                t_nameb.EditValue = row("consigneeman")
                t_mem.EditValue = row("mem")
                t_motoNo.EditValue = row("motoNo")
                t_drivername.EditValue = row("driverName")
                t_partyname.EditValue = row("partyName")
                t_drivertel.EditValue = row("driverTel")
                Dim oStr As String
                ' Codes 0 to 3 map to waiting for transport, departed, signed and refused. Any
                ' other value leaves oStr as Nothing, so the state editor is cleared.
                Select Case row("orderstate") '订单状态：0等待运输，1已发车，2已签收，3不签收
                    Case 0
                        oStr = "等待运输"
                    Case 1
                        oStr = "已发车"
                    Case 2
                        oStr = "已签收"
                    Case 3
                        oStr = "不签收"
                End Select
                ' hdstate and hdcwstate are compared as the strings "0" and "1". Any other value
                ' leaves the label text as it was, which on a reload after saving is the previous
                ' text.
                If row("hdstate") = "0" Then
                    t_hd.Text = "未确认"
                End If
                If row("hdstate") = "1" Then
                    t_hd.Text = "已确认"
                End If
                If row("hdcwstate") = "0" Then
                    t_hdcw.Text = "未确认"
                End If
                If row("hdcwstate") = "1" Then
                    t_hdcw.Text = "已确认"
                End If
                t_orderstate.EditValue = oStr
                t_motogotime.EditValue = row("motogotime")
                t_signtime.EditValue = row("signtime")
                t_SignName.EditValue = row("signname")
                row = Nothing
                dt.Dispose()
                ' The child grids are bound only after the header fields are filled and only for
                ' an existing order.
                CargoDGBind()
                TraceDGBind()
                FeeDGBind()
                CsDGBind()
            End If

        Catch ex As Exception
            ' Any exception ends the rest of the load. Rights already applied above stay applied,
            ' and editors filled before the failing field keep their values.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers every editor's text, hands it to OrderInfoBF.SaveUpdateInfo, and on success either
    ''' reloads this form for the saved order or closes it with a Yes result.
    ''' </summary>
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            '变量获取
            Dim sNo As String
            Dim sorderNo, stakedate, staketime, ssenddate, ssendtime, scustNo, stransportType, sdep, sdes, sconsignorNo, sconsignorName, sconsignorTel, sconsignorAddr, sconsignorMan, sconsigneeNo, sconsigneeName, sconsigneeTel, sconsigneeAddr, sconsigneeMan, sagentNo, agentName, scargoType, scargoName, spackage, spcs, svol, swt, scalcVol, scalcwt, spriceType, sprice, sopType, spaytype, ssales, scsno, scsName, smotoNo, sdriverName, sdriverTel, dsales, smlg, smem, spartyname, sothername, sothernameNo As String
            Dim ibszt As Boolean
            ' sNo is "0" for an order opened as new, otherwise the record id placed in l_id by the
            ' caller or by a previous save.
            sNo = l_id.Text
            ' Free-text fields are passed through StrOp.ReplaceYH before saving. Numeric, date,
            ' time and list-type fields such as mileage, pieces, volume, weight, price and the
            ' type editors go through as raw text.
            sorderNo = StrOp.ReplaceYH(t_orderno.Text)
            scustNo = StrOp.ReplaceYH(t_custno.Text)
            stransportType = s_transportType.Text
            sdes = StrOp.ReplaceYH(t_des.Text)
            sdep = StrOp.ReplaceYH(t_dep.Text)
            smlg = t_mlg.Text
            stakedate = t_takedate.Text
            staketime = t_taketime.Text
            ssenddate = t_senddate.Text
            ssendtime = t_sendtime.Text
            scargoType = StrOp.ReplaceYH(t_cargotype.Text)
            scargoName = StrOp.ReplaceYH(t_cargoname.Text)
            spackage = StrOp.ReplaceYH(t_package.Text)
            spcs = t_pcs.Text
            svol = t_vol.Text
            swt = t_wt.Text
            scalcVol = t_calcvol.Text
            scalcwt = t_calcwt.Text
            spriceType = t_pricetype.Text
            sprice = t_price.Text
            sopType = t_optype.Text
            spaytype = t_paytype.Text
            ssales = StrOp.ReplaceYH(t_sales.Text)
            ' Combined "number/name" editors filled by OrderInfo_Load or by the client pickers are
            ' split back apart. StrOp.LeftStr supplies the name variable and StrOp.RightStr
            ' supplies the number variable; how the text is cut is decided inside StrOp.
            agentName = StrOp.LeftStr(t_agent.Text) '去右边
            sagentNo = StrOp.RightStr(t_agent.Text) '去左边
            sconsignorName = StrOp.LeftStr(t_consignor.Text)
            sconsignorNo = StrOp.RightStr(t_consignor.Text)
            sconsignorTel = StrOp.ReplaceYH(t_tela.Text)
            sconsignorAddr = StrOp.ReplaceYH(t_addra.Text)
            sconsignorMan = StrOp.ReplaceYH(t_namea.Text)
            sconsigneeName = StrOp.LeftStr(t_consignee.Text)
            sconsigneeNo = StrOp.RightStr(t_consignee.Text)
            sconsigneeTel = StrOp.ReplaceYH(t_telb.Text)
            sconsigneeAddr = StrOp.ReplaceYH(t_addrb.Text)
            sconsigneeMan = StrOp.ReplaceYH(t_nameb.Text)
            smem = StrOp.ReplaceYH(t_mem.Text)

            smotoNo = StrOp.ReplaceYH(t_motoNo.Text)
            sdriverName = StrOp.ReplaceYH(t_drivername.Text)
            spartyname = StrOp.ReplaceYH(t_partyname.Text)
            sdriverTel = StrOp.ReplaceYH(t_drivertel.Text)
            ' dsales is the logged-in user's code and is separate from ssales, which is the text
            ' of the salesperson editor.
            dsales = IxteTo.PublicInfo.UserInfo.UserCode
            scsName = StrOp.LeftStr(t_cs.Text)
            scsno = StrOp.RightStr(t_cs.Text)
            sothername = StrOp.LeftStr(t_other.Text)
            sothernameNo = StrOp.RightStr(t_other.Text)

            Dim handle As New MelleNex.OrderInfoBF
            ' The order number editor itself is passed along with its text. The save result
            ' arrives only as a Boolean; False ends the handler here without any message from this
            ' method.
            ibszt = handle.SaveUpdateInfo(sNo, sorderNo, scustNo, stransportType, sdes, sdep, smlg, stakedate, staketime, ssenddate, ssendtime, scargoType, scargoName, spackage, spcs, svol, swt, scalcVol, scalcwt, spriceType, sprice, sopType, spaytype, ssales, agentName, sagentNo, sconsignorName, sconsignorNo, sconsignorTel, sconsignorAddr, sconsignorMan, sconsigneeName, sconsigneeNo, sconsigneeTel, sconsigneeAddr, sconsigneeMan, smem, dsales, smotoNo, sdriverName, spartyname, sdriverTel, scsName, scsno, t_orderno, sothername, sothernameNo)
            If ibszt = False Then
                Exit Sub
            End If
            If ibszt = True Then
                Dim fs As New FileSrc
                ' Documents are linked by order number, so this runs only after a successful save
                ' and uses the number as sent.
                fs.setDocuments(sorderNo)
                fs = Nothing
                If MsgBox("保存成功，是否继续使用窗口？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                    t_orderno.Properties.ReadOnly = True
                    ' The new or existing id is looked up again by order number, with single
                    ' quotes doubled for the SQL literal, and the first column of the first row is
                    ' used. Re-running OrderInfo_Load with a non-empty l_id then takes the
                    ' existing-record branch, locks the number and binds the grids. If the lookup
                    ' returns no row, the Catch shows the error even though the save already
                    ' succeeded.
                    l_id.Text = da.Info("id", " and orderno='" & Replace(t_orderno.Text, "'", "''") & "'", "").Rows(0)(0)
                    OrderInfo_Load(sender, e)
                Else
                    ' Setting DialogResult closes the form when it was shown with ShowDialog and
                    ' reports Yes to the caller.
                    DialogResult = Windows.Forms.DialogResult.Yes
                End If


            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub t_wt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_wt.LostFocus
        Try
            ' The chargeable weight is filled from the actual weight only while it is still "0" or
            ' empty, so a value typed by hand is kept. For example, wt 120 with an empty calcwt
            ' gives 120, while a calcwt of 150 stays 150.
            If t_calcwt.Text = "0" Or t_calcwt.Text = "" Then

                t_calcwt.Text = t_wt.Text
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_vol_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_vol.LostFocus
        Try
            ' Same rule as t_wt_LostFocus: calcvol copies vol only while it is "0" or empty.
            If t_calcvol.Text = "0" Or t_calcvol.Text = "" Then

                t_calcvol.Text = t_vol.Text
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_des_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        Try
            ' tb is set to the target editor before the modal list opens, and ShowDialog blocks
            ' until the list closes. Every picker handler below follows this order, differing only
            ' in the editor stored in tb and the list form shown.
            tb = t_des
            Dim aF As New IxteTo.FormAreaList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_dep_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        Try
            tb = t_dep
            Dim aF As New IxteTo.FormAreaList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub l_mlg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_mlg.DoubleClick
        Try
            Dim abf As New AutoPrice
            ' Mileage is requested from AutoPrice.ViewMlg with the transport type, destination and
            ' departure, in that order, and overwrites whatever is in t_mlg.
            t_mlg.EditValue = abf.ViewMlg(s_transportType.Text, t_des.Text, t_dep.Text)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_cargotype_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_cargotype.ButtonClick
        Try
            tb = t_cargotype
            Dim aF As New IxteTo.FormCargoTypeList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_package_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_package.ButtonClick
        Try
            tb = t_package
            Dim aF As New IxteTo.FormPackageList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub l_price_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_price.DoubleClick
        Try
            Dim sdes, sdep, smlg, scalcVol, scalcWt, spriceType As String
            sdes = StrOp.ReplaceYH(t_des.Text)
            sdep = StrOp.ReplaceYH(t_dep.Text)
            smlg = t_mlg.Text
            scalcVol = t_calcvol.Text
            scalcWt = t_calcwt.Text
            spriceType = t_pricetype.Text
            ' Price is computed from the chargeable weight and volume rather than the raw ones, so
            ' the LostFocus defaults above feed it. The call takes weight before volume, unlike
            ' the declaration order above.
            t_price.Text = bf.CalcPrice(sdes, sdep, spriceType, scalcWt, scalcVol)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_optype_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_optype.ButtonClick
        Try
            tb = t_optype
            Dim aF As New IxteTo.FormOpTypeList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_sales_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_sales.ButtonClick
        Try
            tb = t_sales
            Dim aF As New IxteTo.FormUserList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_agent_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_agent.ButtonClick
        Try
            tb = t_agent
            ' Agent, consignor and consignee all open FormClientList, and in this code only the
            ' editor stored in tb differs among the three handlers.
            Dim aF As New IxteTo.FormClientList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_consignor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignor.ButtonClick
        Try
            tb = t_consignor
            Dim aF As New IxteTo.FormClientList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_consignee_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignee.ButtonClick
        Try
            tb = t_consignee
            Dim aF As New IxteTo.FormClientList
            aF.a = Me
            aF.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
