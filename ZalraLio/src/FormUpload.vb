Imports TalvaRix
Imports MelleNex
Imports IxteTo
Partial Public Class FormUpload

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    ''' <summary>
    ''' Filter text shared by the search button, the Load handler and DGBind; it is a chain of
    ''' clauses, each beginning with " and ", and it stays empty when no clause applies.
    ''' </summary>
    Private selstr As String = ""

    ''' <summary>
    ''' Rebuilds selstr from every filled criterion box and then rebinds the grid; a blank box adds
    ''' no clause, so with every box blank and CheckBox1 cleared, selstr ends up empty.
    ''' </summary>
    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click
        Try
            ' Reset first so clauses from the previous search, or the one added in Load, do not
            ' pile up.
            selstr = ""
            Dim _orderno, _custno, _des, _dep, _taketimea, _taketimeb, _sendtimea, _sendtimeb As String
            Dim _consignorprov, _consignor, _consigneeprov, _consignee, _motoNo, _drivername, _optype As String
            Dim _paytype, _salesperson, _agentprovince, _agent, _inptdatea, _inptdateb, _orderstate As String
            _orderno = StrOp.ReplaceYH(t_orderno.Text)
            _custno = StrOp.ReplaceYH(t_custno.Text)
            _des = StrOp.ReplaceYH(t_des.Text)
            _dep = StrOp.ReplaceYH(t_dep.Text)
            _taketimea = t_taketimea.Text
            _taketimeb = t_taketimeb.Text
            _sendtimea = t_sendtimea.Text
            _sendtimeb = t_sendtimeb.Text
            _consignorprov = StrOp.LeftStr(t_consignor.Text)
            ' Single quotes are doubled so the name can sit inside the quoted literal of its like
            ' clause.
            _consignor = Replace(StrOp.RightStr(t_consignor.Text), "'", "''")
            _consigneeprov = StrOp.LeftStr(t_consignee.Text)
            _consignee = Replace(StrOp.RightStr(t_consignee.Text), "'", "''")
            _motoNo = StrOp.ReplaceYH(t_motoNo.Text)
            _drivername = StrOp.ReplaceYH(t_drivername.Text)
            _optype = Replace(t_optype.Text, "'", "''")
            _paytype = Replace(t_paytype.Text, "'", "''")
            _salesperson = StrOp.ReplaceYH(t_sales.Text)
            _agentprovince = StrOp.LeftStr(t_agent.Text)
            _agent = Replace(StrOp.RightStr(t_agent.Text), "'", "''")
            _inptdatea = t_inptdatea.Text
            _inptdateb = t_inptdateb.Text
            _orderstate = Replace(t_orderstate.Text, "'", "''")

            ' Order number is matched as a prefix: entering AB gives like 'AB%'.
            If _orderno <> "" Then
                selstr = selstr & " and 订单编号 like '" & _orderno & "%'"
            End If

            If _custno <> "" Then
                selstr = selstr & " and 委托单号='" & _custno & "'"
            End If

            If _des <> "" Then
                selstr = selstr & " and 始发地='" & _des & "'"
            End If

            If _dep <> "" Then
                selstr = selstr & " and 目的地='" & _dep & "'"
            End If

            ' Filling the start date turns on the range; a blank end date defaults to today.
            If _taketimea <> "" Then
                If _taketimeb = "" Then
                    _taketimeb = Now.Date
                End If
                ' The end is moved to the last second of its day so that whole day is included: an
                ' end of day D becomes D plus one day at midnight minus one second, that is D
                ' 23:59:59. Dates go between # marks, and CDate throws on text that is not a date,
                ' which lands in the Catch.
                selstr = selstr & " and 取货时间 between #" & CDate(_taketimea) & "# and #" & CDate(_taketimeb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If

            If _sendtimea <> "" Then
                If _sendtimeb = "" Then
                    _sendtimeb = Now.Date
                End If
                selstr = selstr & " and 送达时间 between #" & CDate(_sendtimea) & "# and #" & CDate(_sendtimeb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If

            If _inptdatea <> "" Then
                If _inptdateb = "" Then
                    _inptdateb = Now.Date
                End If
                selstr = selstr & " and 录单时间 between #" & CDate(_inptdatea) & "# and #" & CDate(_inptdateb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If

            ' Agent, consignor and consignee match anywhere in the name through %...%, using only
            ' the RightStr part of each box.
            If _agent <> "" Then
                selstr = selstr & " and 代理公司 like '%" & _agent & "%'"
            End If

            If _consignor <> "" Then
                selstr = selstr & " and 发货客户 like '%" & _consignor & "%'"
            End If

            If _consignee <> "" Then
                selstr = selstr & " and 收货客户 like '%" & _consignee & "%'"
            End If

            If _motoNo <> "" Then
                selstr = selstr & " and 车牌号='" & _motoNo & "'"
            End If

            If _drivername <> "" Then
                selstr = selstr & " and 司机='" & _drivername & "'"
            End If

            If _optype <> "" Then
                selstr = selstr & " and 操作类型='" & _optype & "'"
            End If

            If _paytype <> "" Then
                selstr = selstr & " and 付款方式='" & _paytype & "'"
            End If

            If _salesperson <> "" Then
                selstr = selstr & " and 销售人员='" & _salesperson & "'"
            End If

            If _orderstate <> "" Then
                ' The state caption is mapped to its stored code: 待运输 0, 已发车 1, 已签收 2, 不签收 3; any
                ' other text is left as typed, and the code is still compared as a quoted string.
                Select Case _orderstate
                    Case "待运输"
                        _orderstate = 0
                    Case "已发车"
                        _orderstate = 1
                    Case "已签收"
                        _orderstate = 2
                    Case "不签收"
                        _orderstate = 3
                End Select
                selstr = selstr & " and 订单状态='" & _orderstate & "'"
            End If

            ' The checkbox restores the 上传标志=0 condition that Load applies.
            If CheckBox1.Checked = True Then selstr = selstr & " and 上传标志=0"
            DGBind()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Queries the listed columns through OrderInfoDB.InfoView with the current selstr, newest id
    ''' first, binds the result to Grid and then reapplies the order list formatting to GV.
    ''' </summary>
    Public Sub DGBind()
        Dim oa As New OrderInfoDB
        Dim dt As New DataTable
        dt = oa.InfoView("id,订单编号,订单状态,始发地,目的地,里程数,件数,体积,重量,取货时间,送达时间,发货客户,付款方式,运费,录单人,录单时间,发车时间,签收时间,签收人,签收描述,上传标志", selstr, " order by id desc")
        Grid.DataSource = dt
        dt.Dispose()
        Dim gvstyle As New GVStyleBF.OrderListGVStyle
        ' formatOrderlistGV returns the view, and that result replaces GV.
        GV = gvstyle.formatOrderlistGV(GV)
        gvstyle = Nothing
    End Sub

    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        Try
            ' Only the controls inside GroupControl2 are passed; selstr and the grid keep their
            ' last values until the next search.
            FormCss.ClearControl1(GroupControl2)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_upload.Click
        Try
            Dim frm As New FormDoingUpload
            ' The dialog receives the grid view itself, so it works on the rows currently shown;
            ' ShowDialog blocks until that dialog closes.
            frm.GVUp = Me.GV
            frm.ShowDialog()
            frm = Nothing
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FormUpload_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The first load shows only rows whose 上传标志 is 0; a later search drops this clause
            ' unless CheckBox1 is checked.
            selstr = selstr & " and 上传标志=0"
            DGBind()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
