Imports TalvaRix

Public Class FormOrderList

    ''' <summary>
    ''' Filter text shared by the search handlers and DGBind. b_search_Click and b_TodayOrder_Click
    ''' each reset it and rebuild it, and DGBind passes it to InfoView as the condition argument.
    ''' Every clause starts with " and ", so an empty string means no extra conditions.
    ''' </summary>
    Dim selstr As String = ""

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "基础操作"

    '新增
    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim f As New FormOrderInfo
            f.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''修改
    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try

            ' Only the focused row's id is copied into the edit form, so if several rows are
            ' selected, just the focused one is opened.
            If GV.SelectedRowsCount = 0 Then Exit Sub

            Dim fm As New FormOrderInfo
            fm.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, GV.Columns(0))

            ' A result of 0 means the user lacks the "editorder" right. The form still opens so
            ' the order can be viewed, but its save button is disabled.
            If IxteTo.GetRight.GetUserRight("editorder") = 0 Then
                fm.b_save.Enabled = False
            End If

            ' The grid is rebound only when the edit form closes with DialogResult.Yes, so
            ' cancelling leaves the current rows and filter untouched.
            If (fm.ShowDialog() = DialogResult.Yes) Then
                Call DGBind()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    '修改
    Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' Double-clicking goes through the same selection and permission checks as the edit
        ' button.
        Call b_edit_Click(sender, e)
    End Sub



    '退出
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        Try
            Call IxteTo.FormCss.ClearControl1(Me.GroupControl2)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub

            ' Removal is a soft delete: each statement sets isdel=1, first on orderinfo, then on
            ' the ordercargo and ordertrace rows linked by orderno. Every statement stops at "in"
            ' and is handed to Update together with GV and column index 0, which is id in DGBind's
            ' field list.
            Dim m As New IxteTo.PublicClass
            If IxteTo.PublicClass.DeleteYesNo Then

                Dim d As New IxteTo.UpdateData.MassUpdate3
                d.Update(GV, "update orderinfo set isdel=1 where id in", "update ordercargo set isdel=1 where orderno in (select orderno from orderinfo where id in", "update ordertrace set isdel=1 where orderno in (select orderno from orderinfo where id in", 0)
                d = Nothing

                IxteTo.PublicClass.DeleteSuccess()

            End If
            m = Nothing
            ' The grid is rebound whether or not the user confirmed the delete.
            DGBind()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region "搜索Sql"

    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click
        Try

            ' Clearing first means each search starts from a fresh filter rather than adding to
            ' the previous one.
            selstr = ""

            Dim strorderno, strcustno, strdes, strdep, strtaketimea, strtaketimeb, strsendtimea, strsendtimeb, _
                strconsignor, tempconsignor, strconsignee, tempconsignee, _
                strmotono, strdrivername, strcs, tempcs, strholetype, _
                strsales, stragnet, tempagnet, strother, tempother, _
                strinptdatea, strinptdateb, strorderstate As String

            strorderno = IxteTo.StrOp.ReplaceYH(t_orderno.Text) '订单编号
            strcustno = IxteTo.StrOp.ReplaceYH(t_custno.Text)       '委托单号
            strdes = IxteTo.StrOp.ReplaceYH(t_des.Text)             '始发地
            strdep = IxteTo.StrOp.ReplaceYH(t_dep.Text)             '目的地

            '取货时间、送达时间

            strtaketimea = t_taketimea.Text                                '取货时间a
            strtaketimeb = t_taketimeb.Text                                '取货时间b

            strsendtimea = t_sendtimea.Text                                '送达时间a
            strsendtimeb = t_sendtimeb.Text                                '送达时间b

            ' The customer, agent and other-customer editors are split with LeftStr and RightStr.
            ' The filters below use the RightStr value for every one of them.
            tempconsignor = IxteTo.StrOp.LeftStr(t_consignor.Text)              '发货客户
            strconsignor = IxteTo.StrOp.RightStr(t_consignor.Text)              '发货客户

            tempconsignee = IxteTo.StrOp.LeftStr(t_consignee.Text)              '收货客户
            strconsignee = IxteTo.StrOp.RightStr(t_consignee.Text)              '收货客户

            strmotono = IxteTo.StrOp.ReplaceYH(t_motoNo.Text)     '车牌号
            strdrivername = IxteTo.StrOp.ReplaceYH(t_drivername.Text)     '司机

            tempcs = IxteTo.StrOp.LeftStr(t_cs.Text)                            '直接客户
            strcs = IxteTo.StrOp.RightStr(t_cs.Text)            '直接客户

            strholetype = t_hdstate.Text        '回单状态



            strsales = IxteTo.StrOp.ReplaceYH(t_sales.Text)      '销售人员
            stragnet = IxteTo.StrOp.LeftStr(t_agent.Text)      '代理公司
            tempagnet = IxteTo.StrOp.RightStr(t_agent.Text)       '代理公司
            strother = IxteTo.StrOp.LeftStr(t_other.Text)      '其他客户
            tempother = IxteTo.StrOp.RightStr(t_other.Text)

            strinptdatea = t_inptdatea.Text        '录单时间
            strinptdateb = t_inptdateb.Text        '录单时间

            strorderstate = t_orderstate.Text      '订单状态

            ' Order number is a prefix match (value followed by %). The customer reference,
            ' origin, destination, plate, driver and sales filters use exact equality, and the
            ' customer-type fields use a contains match (% on both sides).
            If strorderno <> "" Then
                selstr = selstr & " and 订单编号 like '" & strorderno & "%'"
            End If

            If strcustno <> "" Then
                selstr = selstr & " and 委托单号='" & strcustno & "'"
            End If

            If strdes <> "" Then
                selstr = selstr & " and 始发地='" & strdes & "'"
            End If

            If strdep <> "" Then
                selstr = selstr & " and 目的地='" & strdep & "'"
            End If


            ' For each date range, an empty end date defaults to today. The end is then pushed to
            ' the last second of that day by adding a day, truncating to midnight and subtracting
            ' one second. For example, an end date of day D becomes D 23:59:59, so orders on D
            ' itself still match. The bounds go in # delimiters as date literals.
            If strtaketimea <> "" Then
                If strtaketimeb = "" Then
                    strtaketimeb = Now.Date
                End If
                selstr = selstr & " and 取货时间 between #" & strtaketimea & "# and #" & CDate(strtaketimeb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If

            If strsendtimea <> "" Then
                If strsendtimeb = "" Then
                    strsendtimeb = Now.Date
                End If
                selstr = selstr & " and 送达时间 between #" & strsendtimea & "# and #" & CDate(strsendtimeb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If

            If strinptdatea <> "" Then
                If strinptdateb = "" Then
                    strinptdateb = Now.Date
                End If
                selstr = selstr & " and 录单时间 between #" & strinptdatea & "# and #" & CDate(strinptdateb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If


            If tempagnet <> "" Then
                selstr = selstr & " and 代理公司 like '%" & tempagnet & "%'"
            End If

            If tempother <> "" Then
                selstr = selstr & " and 其他客户 like '%" & tempother & "%'"
            End If

            If strconsignor <> "" Then
                selstr = selstr & " and 发货客户 like '%" & strconsignor & "%'"
            End If

            If strconsignee <> "" Then
                selstr = selstr & " and 收货客户 like '%" & strconsignee & "%'"
            End If

            If strmotono <> "" Then
                selstr = selstr & " and 车牌号='" & strmotono & "'"
            End If

            If strdrivername <> "" Then
                selstr = selstr & " and 司机='" & strdrivername & "'"
            End If

            If strcs <> "" Then
                selstr = selstr & " and 直接客户 like '%" & strcs & "%'"
            End If

            ' The receipt filter knows eight labels. Each one sets the operations confirmation
            ' flag, the finance flag, or both, to 1 or 0. Text matching none of the labels adds no
            ' clause.
            If strholetype <> "" Then
                If strholetype = "全部已确认" Then
                    selstr = selstr & " and 回单确认=1 and 回单确认（财务）=1"
                End If
                If strholetype = "全部未确认" Then
                    selstr = selstr & " and 回单确认=0 and 回单确认（财务）=0"
                End If
                If strholetype = "操作已确认" Then
                    selstr = selstr & " and 回单确认=1"
                End If
                If strholetype = "操作未确认" Then
                    selstr = selstr & " and 回单确认=0"
                End If
                If strholetype = "财务已确认" Then
                    selstr = selstr & " and 回单确认（财务）=1"
                End If
                If strholetype = "财务未确认" Then
                    selstr = selstr & " and 回单确认（财务）=0"
                End If
                If strholetype = "操作已确认财务未确认" Then
                    selstr = selstr & " and 回单确认=1 and 回单确认（财务）=0"
                End If
                If strholetype = "操作未确认财务已确认" Then
                    selstr = selstr & " and 回单确认=0 and 回单确认（财务）=1"
                End If

            End If

            If strsales <> "" Then
                selstr = selstr & " and 销售人员='" & strsales & "'"
            End If

            If strorderstate <> "" Then

                ' The state labels map to the codes 0 (waiting), 1 (departed), 2 (signed) and 3
                ' (not signed). Assigning the number to the String variable turns it into
                ' "0".."3". Any other text is compared as typed, and the value is quoted in the
                ' filter either way.
                Select Case strorderstate
                    Case "待运输"
                        strorderstate = 0
                    Case "已发车"
                        strorderstate = 1
                    Case "已签收"
                        strorderstate = 2
                    Case "不签收"
                        strorderstate = 3
                End Select

                selstr = selstr & " and 订单状态='" & strorderstate & "'"
            End If

            DGBind()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    '今日送达订单
    Private Sub b_TodayOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_TodayOrder.Click
        Try
            selstr = ""
            ' Replaces the whole filter with a single condition: delivery time within today, from
            ' midnight to 23:59:59. All search box values are ignored.
            selstr = " and 送达时间 between #" & Now.Date & "# and #" & Now.AddDays(1).Date.AddSeconds(-1) & "#"
            DGBind()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region "选择"

    '始发地
    Private Sub t_des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        Try
            ' Each picker handler follows the same pattern. It sets tb to its own editor, passes
            ' this form through a, and shows the list form modally. Nothing is read back here
            ' after the dialog closes.
            tb = t_des

            '区域
            Dim f As New IxteTo.FormAreaList
            f.a = Me
            f.ShowDialog()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '目的地
    Private Sub t_dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        Try
            tb = t_dep

            '区域
            Dim f As New IxteTo.FormAreaList
            f.a = Me
            f.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    '代理公司
    Private Sub t_agent_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_agent.ButtonClick
        Try
            tb = t_agent

            '客户列表
            Dim cf As New IxteTo.FormClientList
            cf.a = Me
            cf.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    '发货客户
    Private Sub t_consignor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignor.ButtonClick
        Try
            tb = t_consignor

            '客户列表
            Dim cf As New IxteTo.FormClientList
            cf.a = Me
            cf.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '收货客户
    Private Sub t_consignee_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignee.ButtonClick
        Try
            tb = t_consignee

            '客户列表
            Dim cf As New IxteTo.FormClientList
            cf.a = Me
            cf.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '车牌号
    Private Sub t_motoNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motoNo.ButtonClick
        Try
            tb = t_motoNo

            '车辆列表
            Dim mf As New IxteTo.FormMotoList
            mf.a = Me
            mf.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '司机
    Private Sub t_drivername_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        Try
            tb = t_drivername

            '用户列表
            Dim ff As New IxteTo.FormUserList
            ff.a = Me
            ff.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '销售人员
    Private Sub t_sales_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_sales.ButtonClick
        Try
            tb = t_sales

            '用户列表
            Dim ff As New IxteTo.FormUserList
            ff.a = Me
            ff.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region "发车"
    Private Sub t_motogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_motogo.Click
        ' Nothing opens without a selection. FormAddMotoGo receives this form through frm.
        If GV.SelectedRowsCount = 0 Then Exit Sub
        Dim ff As New FormAddMotoGo
        ff.frm = Me
        ff.ShowDialog()

    End Sub

    ''' <summary>
    ''' Public entry point for recording a departure on every selected grid row. The user must
    ''' confirm first. Orders whose state column already holds "2" are rejected before any update is
    ''' built.
    ''' </summary>
    Public Sub addMogoGoTime(ByVal MotoGoTime As String, ByVal DriverName As String, ByVal PartyName As String, ByVal MotoNo As String, ByVal DriverTel As String)
        Try

            If MsgBox("确认要发车，确定吗？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then

                Dim d As New IxteTo.UpdateData.MassUpdate
                ' Column 2 is 订单状态 in DGBind's field list, and "2" is the signed code produced by
                ' the search mapping. When StrEqual returns True, the method exits and no row is
                ' changed.
                If d.StrEqual(GV, 2, "2") = True Then
                    MsgBox("所选的订单中已存在签收记录，请重新选择，本次操作失败！")
                    Exit Sub
                End If

                ' Each departure sets orderstate to 1 (departed), resets needupload to 0, and
                ' stores the departure time.
                Dim str As String = "update orderinfo set needupload=0,motogotime='" & IxteTo.StrOp.ReplaceYH(MotoGoTime) & "',orderstate=1"


                ' Empty arguments add no clause, so those columns keep their stored values. For
                ' example, with only MotoNo given, the statement becomes
                ' "...,orderstate=1,MotoNo='…' where id in ".
                If DriverName <> "" Then
                    str = str & " ,DriverName='" & IxteTo.StrOp.ReplaceYH(DriverName) & "'"
                End If

                If PartyName <> "" Then
                    str = str & ",PartyName='" & IxteTo.StrOp.ReplaceYH(PartyName) & "'"
                End If

                If MotoNo <> "" Then
                    str = str & ",MotoNo='" & IxteTo.StrOp.ReplaceYH(MotoNo) & "'"
                End If

                If DriverTel <> "" Then
                    str = str & ",DriverTel='" & IxteTo.StrOp.ReplaceYH(DriverTel) & "'"
                End If

                ' The statement is left ending in "where id in ". It is passed to Update with GV
                ' and column 0 (id).
                str = str & " where id in "

                d.Update(GV, str, 0)
                d = Nothing
                MessageBox.Show("发车记录更新成功！")

                DGBind()

            End If
        Catch ex As Exception
            MessageBox.Show("发车记录更新出错：" & Err.Description)
        End Try

    End Sub

#End Region

#Region "签收"
    Private Sub b_sign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sign.Click
        If GV.SelectedRowsCount = 0 Then Exit Sub
        Dim ff As New FormAddSigned
        ff.frm = Me
        ff.ShowDialog()

    End Sub

    ''' <summary>
    ''' Public entry point for signing the selected orders. The state is written as given, in
    ''' quotes, instead of being fixed like the departure state. The same column 2 check against "2"
    ''' stops the whole batch if StrEqual returns True.
    ''' </summary>
    Public Sub addSignedTime(ByVal SignTime As String, ByVal SignName As String, ByVal SignMem As String, ByVal orderstate As String)
        Try

            If MsgBox("确认要签收，确定吗？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                Dim str As String

                Dim d As New IxteTo.UpdateData.MassUpdate
                If d.StrEqual(GV, 2, "2") = True Then
                    MsgBox("所选的订单中已存在签收记录，请重新选择，本次操作失败！")
                    Exit Sub
                End If

                ' Every argument goes through ReplaceYH before being placed in the quoted SET
                ' values. needupload is reset to 0 just as it is for departures.
                str = "update orderinfo set needupload=0,signtime='" & IxteTo.StrOp.ReplaceYH(SignTime) & "',orderstate='" & IxteTo.StrOp.ReplaceYH(orderstate) & "',SignName='" & IxteTo.StrOp.ReplaceYH(SignName) & "',SignMem='" & IxteTo.StrOp.ReplaceYH(SignMem) & "' where id in "
                d.Update(GV, str, 0)
                d = Nothing
                MessageBox.Show("签收记录更新成功！")

                DGBind()

            End If

        Catch ex As Exception
            MessageBox.Show("签收记录更新出错：" & Err.Description)
        End Try

    End Sub

#End Region

#Region "GV"

    ''' <summary>
    ''' Rebinds the grid from OrderInfoDB using the current selstr, newest id first, then restyles
    ''' GV through OrderListGVStyle. Other handlers read cells by position, so this field order must
    ''' stay fixed: 0 is id (edit, delete, updates), 1 is 订单编号 (trace), 2 is state (departure and
    ''' signing checks), 20 is 回单确认 and 23 is 回单确认（财务）.
    ''' </summary>
    Public Sub DGBind()
        Dim oi As New TalvaRix.OrderInfoDB
        Dim d As New DataTable
        d = oi.InfoView("id,订单编号,订单状态,始发地,目的地,里程数,件数,体积,重量,取货时间,送达时间,发货客户,付款方式,运费,录单人,录单时间,发车时间,签收时间,签收人,签收描述,回单确认,确认人,确认时间,回单确认（财务）,确认人（财务）,财务确认时间,直接客户,代理公司,其他客户", selstr, " order by id desc")
        Grid.DataSource = d
        d.Dispose()
        Dim ogs As New MelleNex.GVStyleBF.OrderListGVStyle
        ' GV is replaced with the instance returned by formatOrderlistGV.
        GV = ogs.formatOrderlistGV(GV)
        ogs = Nothing

    End Sub

#End Region

#Region "添加订单跟踪"
    Private Sub b_addtrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addtrace.Click
        If GV.SelectedRowsCount = 0 Then Exit Sub

        Dim ff As New FormAddOrderTrace
        ff.frm = Me
        ff.ShowDialog()

    End Sub

    ''' <summary>
    ''' Public entry point that adds one trace record per selected order. It records the current
    ''' user's name as the author.
    ''' </summary>
    Public Sub AddOrderTrace(ByVal tracestate As String, ByVal tracedes As String, ByVal tracedate As String, ByVal mem As String)
        Try

            If MsgBox("确认要添加跟踪记录，确定吗？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                ' The selection is checked again after confirmation. r becomes the last zero-based
                ' index, so the loop visits positions 0 through SelectedRowsCount−1 of
                ' GetSelectedRows.
                Dim r As Integer = GV.SelectedRowsCount
                If r = 0 Then Exit Sub
                r = r - 1

                Dim i As Integer
                Dim orderno As String

                Dim d As New OrderTraceDB
                For i = 0 To r
                    ' Trace records are keyed by order number, read from column 1, not by id.
                    orderno = GV.GetRowCellValue(GV.GetSelectedRows()(i), GV.Columns(1))

                    d.Insert(orderno, tracestate, tracedes, tracedate, mem, IxteTo.PublicInfo.UserInfo.UserName)

                Next

                d = Nothing

                ' The grid is not rebound after adding traces, so the visible rows stay as they
                ' were.
                MsgBox("跟踪记录添加成功！")

            End If

        Catch ex As Exception
            MessageBox.Show("跟踪记录添加出错：" & Err.Description)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Each button whose right returns 0 is disabled when the form loads. The edit right is checked
    ''' later, when an order is opened, not here.
    ''' </summary>
    Private Sub FormOrderList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IxteTo.GetRight.GetUserRight("Addorder") = 0 Then
            b_add.Enabled = False
        End If

        If IxteTo.GetRight.GetUserRight("delorder") = 0 Then
            b_delete.Enabled = False
        End If
        If IxteTo.GetRight.GetUserRight("ordergo") = 0 Then
            t_motogo.Enabled = False
        End If
        If IxteTo.GetRight.GetUserRight("ordersign") = 0 Then
            b_sign.Enabled = False
        End If
        If IxteTo.GetRight.GetUserRight("ordertrace") = 0 Then
            b_addtrace.Enabled = False
        End If
        If IxteTo.GetRight.GetUserRight("AddHD") = 0 Then
            b_hd.Enabled = False
        End If
        If IxteTo.GetRight.GetUserRight("AddHDCW") = 0 Then
            b_hdcw.Enabled = False
        End If
    End Sub

    '直接客户
    Private Sub t_cs_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_cs.ButtonClick
        Try
            tb = t_cs

            '客户列表
            Dim cf As New IxteTo.FormClientList
            cf.a = Me
            cf.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '回单确认
    Private Sub b_hd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_hd.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub

            If MsgBox("要对选中订单做回单确认吗？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                Dim str As String

                Dim d As New IxteTo.UpdateData.MassUpdate
                ' Column 20 is 回单确认 in DGBind's field list. If StrEqual reports "1" there, the
                ' batch is refused and nothing is updated.
                If d.StrEqual(GV, 20, "1") = True Then
                    MsgBox("所选的订单中已有确认回单，请重新选择，本次操作失败！")
                    Exit Sub
                End If

                ' The confirmation date is Now concatenated as text, so its format follows the
                ' current culture. The confirming user is taken from PublicInfo.
                str = "update orderinfo set hdstate='1',hddate='" & Now & "',hdname='" & IxteTo.PublicInfo.UserInfo.UserName & "' where id in "
                d.Update(GV, str, 0)
                d = Nothing
                MessageBox.Show("回单确认成功！")

                DGBind()

            End If

        Catch ex As Exception
            MessageBox.Show("回单确认出错：" & Err.Description)
        End Try
    End Sub

    '回单确认（财务）
    Private Sub b_hdcw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_hdcw.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub

            If MsgBox("要对选中订单做回单确认（财务）吗？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                Dim str As String

                Dim d As New IxteTo.UpdateData.MassUpdate
                ' Column 23 is 回单确认（财务） in DGBind's field list. It is checked against "1" in the
                ' same way as the operations confirmation.
                If d.StrEqual(GV, 23, "1") = True Then
                    MsgBox("所选的订单中已有确认回单（财务），请重新选择，本次操作失败！")
                    Exit Sub
                End If

                ' Writes the finance confirmation flag, time and user into separate hdcw columns,
                ' leaving the operations confirmation fields untouched.
                str = "update orderinfo set hdcwstate='1',hdcwdate='" & Now & "',hdcwname='" & IxteTo.PublicInfo.UserInfo.UserName & "' where id in "
                d.Update(GV, str, 0)
                d = Nothing
                MessageBox.Show("回单确认（财务）成功！")

                DGBind()

            End If

        Catch ex As Exception
            MessageBox.Show("回单确认（财务）出错：" & Err.Description)
        End Try
    End Sub

    '其他客户
    Private Sub t_other_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_other.ButtonClick
        Try
            tb = t_other

            '客户列表
            Dim cf As New IxteTo.FormClientList
            cf.a = Me
            cf.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
