Imports ZalraLio

' 订单操作: 发车、签收、回单、跟踪、货品、费用、客服、资料 (O5-O14, O16)
<Collection("ui")>
Public Class OrderOpsTests
    ''' <summary>
    ''' Each test starts from a fresh database and an empty dialog log. It then copies the admin row
    ''' into IxteTo.PublicInfo.UserInfo so the forms behave as if that user is logged in.
    ''' TestDb.Fresh must run before the query, and Rows(0) assumes the fresh database already holds
    ''' the admin row. S_ClientDt is set to an empty table.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        Dim u As DataTable = TestDb.Query("select * from userinfo where code='admin'")
        IxteTo.PublicInfo.UserInfo.UserDT = u
        IxteTo.PublicInfo.UserInfo.UserCode = "admin"
        IxteTo.PublicInfo.UserInfo.UserName = CStr(u.Rows(0)("cname"))
        IxteTo.BasicTalbe.S_ClientDt = New DataTable
    End Sub

    ' 经程序的订单类存一张订单, 返回其 id
    Private Function NewOrder(ByVal no As String) As String
        ' SaveUpdateInfo takes its values by position only. The cargo name 机床 here is what
        ' CargoLinesAddEditDelete expects the cargo form to prefill. 甲公司 and 乙公司 are the two party
        ' names the order carries.
        Dim bf As New MelleNex.OrderInfoBF
        ' Assert.True fails the test at once if the business object reports the save as failed, so
        ' every later step can assume the row exists.
        Assert.True(bf.SaveUpdateInfo("0", no, "", "国内货运", "北京", "上海", "0", "2024-03-01", "08:00:00", "2024-03-02", "08:00:00", "", "机床", "木箱", "3", "2", "10", "2", "10", "", "0", "", "", "", "", "", "", "甲公司", "", "", "", "", "乙公司", "", "", "", "", "admin", "", "", "", "", "", "", New DevExpress.XtraEditors.TextEdit, "", ""))
        ' The new id is looked up by order number and the first match is taken, so each test gives
        ' its orders distinct numbers.
        Return CStr(TestDb.Query("select id from OrderInfo where orderno='" & no & "'").Rows(0)(0))
    End Function

    ''' <summary>
    ''' Order re-reads the row on every call, so assertions see what the forms wrote to the
    ''' database, not a copy taken earlier.
    ''' </summary>
    Private Function Order(ByVal no As String) As DataRow
        Return TestDb.Query("select * from OrderInfo where orderno='" & no & "'").Rows(0)
    End Function

    Private Function OpenOrder(ByVal id As String) As FormOrderInfo
        Dim f As New FormOrderInfo
        ' l_id is set before Show so the form loads that order when it appears. A FormOrderInfo
        ' shown without an id behaves as an unsaved order, as the cargo and documents tests show.
        f.l_id.Text = id
        f.Show()
        Return f
    End Function

    ' 订单管理: 查全部并选中给定行
    Private Function OpenList(ByVal ParamArray rows() As Integer) As FormOrderList
        Dim f As New FormOrderList
        f.Show()
        ' The search lists every order with the newest at row 0. With T1, T2 and T3 saved in that
        ' order, rows 0, 1 and 2 are T3, T2 and T1.
        f.b_search.PerformClick()
        ' The selection is cleared first so that only the requested rows are selected when a list
        ' button acts on the selection.
        f.GV.ClearSelection()
        For Each r As Integer In rows
            f.GV.SelectRow(r)
        Next
        Return f
    End Function

    ' 编辑框的按钮 (选取), 网格的双击
    Private Sub Press(ByVal b As DevExpress.XtraEditors.ButtonEdit)
        ' PressButton with index 0 acts as a click on the edit's first button, which opens the
        ' picker form.
        Friendly(b, "PressButton", 0)
    End Sub

    Private Sub Friendly(ByVal o As Object, ByVal name As String, ByVal arg As Object)
        ' This calls a non-public instance method by name with one argument. An unknown name makes
        ' GetMethod return Nothing and the call fail. An overloaded name makes GetMethod throw
        ' AmbiguousMatchException.
        o.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {arg})
    End Sub

    ''' <summary>
    ''' Yes queues n Yes answers. The queue must be filled before the click that asks the question.
    ''' </summary>
    Private Sub Yes(ByVal n As Integer)
        For i As Integer = 1 To n
            Dialogs.Answers.Enqueue(DialogResult.Yes)
        Next
    End Sub

    ' ---- O5 发车 ----

    <Fact>
    Public Sub DispatchOneOrderAndUndo()
        Dim id As String = NewOrder("T1")
        Dim f As FormOrderInfo = OpenOrder(id)
        ' The handler is registered before the click because the click blocks inside the dialog.
        ' Modal's timer then acts on the dialog from within its message loop.
        Modal.Handle(Of FormMotoGo)(Sub(g)
                                        g.t_motogodate.EditValue = New Date(2024, 3, 1)
                                        g.t_motogotime.EditValue = "09:30:00"
                                        g.t_drivername.Text = "张三"
                                        g.t_motono.Text = "京A123"
                                        g.b_motogo.PerformClick()
                                    End Sub)
        ' Date and time come from two separate editors but are stored together. So 2024-03-01 plus
        ' 09:30:00 must read back as a single motogotime value.
        f.b_motogo.PerformClick()
        Dim r As DataRow = Order("T1")
        Assert.Equal(1L, CLng(r("orderstate")))
        Assert.Equal(New Date(2024, 3, 1, 9, 30, 0), CDate(r("motogotime")))
        Assert.Equal("京A123", r("motono"))
        ' The order form refreshes its status text after the dialog closes, so t_orderstate
        ' already shows the new state.
        Assert.Equal("已发车", f.t_orderstate.Text)
        ' Cancelling a dispatch asks for confirmation, so one Yes is queued before the FormMotoGo
        ' that will take b_notgo is opened.
        Yes(1)
        Modal.Handle(Of FormMotoGo)(Sub(g) g.b_notgo.PerformClick())
        f.b_motogo.PerformClick()
        r = Order("T1")
        Assert.Equal(0L, CLng(r("orderstate")))
        Assert.True(IsDBNull(r("motogotime")))
        ' Only the cancel asks a question, so there are three messages in all. Cancelling resets
        ' orderstate to 0 and clears motogotime.
        Assert.Equal(New String() {"发车记录更新成功！", "确认要取消发车么？", "发车记录取消成功！"}, Dialogs.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub DispatchSeveralFromTheListRefusesASignedOne()
        NewOrder("T1")
        NewOrder("T2")
        NewOrder("T3")
        ' Rows 1 and 2 select T2 and T1 and leave T3 at row 0, which is why only T3 stays at
        ' orderstate 0 below.
        Dim f As FormOrderList = OpenList(1, 2)
        ' One Yes is queued for the batch dispatch. The driver name typed in FormAddMotoGo is
        ' written to every selected order.
        Yes(1)
        Modal.Handle(Of FormAddMotoGo)(Sub(g)
                                           g.t_motogodate.EditValue = New Date(2024, 3, 5)
                                           g.t_motogotime.EditValue = "07:00:00"
                                           g.t_drivername.Text = "李四"
                                           g.t_motogo.PerformClick()
                                       End Sub)
        f.t_motogo.PerformClick()
        Assert.Equal(0L, CLng(Order("T3")("orderstate")))
        For Each no As String In {"T1", "T2"}
            Assert.Equal(1L, CLng(Order(no)("orderstate")))
            Assert.Equal("李四", Order(no)("drivername"))
        Next
        ' 签收过的订单在所选中: 整批拒绝
        TestDb.Exec("update OrderInfo set orderstate=2 where orderno='T1'")
        ' The search is rerun so the grid reflects T1's new orderstate of 2. Rows 0 and 2 then
        ' select T3 and T1.
        f.b_search.PerformClick()
        f.GV.ClearSelection()
        f.GV.SelectRow(0)
        f.GV.SelectRow(2)
        Yes(1)
        Modal.Handle(Of FormAddMotoGo)(Sub(g)
                                           g.t_motogodate.EditValue = New Date(2024, 3, 6)
                                           ' Only the date is set this time. The batch is still
                                           ' refused, and the refusal comes from the signed T1,
                                           ' not from the missing time, as the last message shows.
                                           g.t_motogo.PerformClick()
                                       End Sub)
        f.t_motogo.PerformClick()
        ' The refusal covers the whole batch, so T3 is not dispatched even though it is unsigned
        ' itself.
        Assert.Equal(0L, CLng(Order("T3")("orderstate")))
        Assert.Equal("所选的订单中已存在签收记录，请重新选择，本次操作失败！", Dialogs.Messages.Last())
    End Sub

    <Fact>
    Public Sub DispatchWithoutDateIsRefused()
        NewOrder("T1")
        Dim f As FormOrderList = OpenList(0)
        ' No Yes is queued here. The only message is the date prompt, so the missing date is
        ' caught before any confirmation or database change.
        Modal.Handle(Of FormAddMotoGo)(Sub(g) g.t_motogo.PerformClick())
        f.t_motogo.PerformClick()
        Assert.Equal(New String() {"请选择发车时间！"}, Dialogs.Messages.ToArray())
        Assert.Equal(0L, CLng(Order("T1")("orderstate")))
    End Sub

    ' ---- O6 签收 ----

    <Fact>
    Public Sub SignOneOrderAndUndo()
        Dim id As String = NewOrder("T1")
        Dim f As FormOrderInfo = OpenOrder(id)
        ' The same dialog is driven twice. The first b_sign without a status is refused with
        ' "请选择签收状态！" and the dialog stays open, then the second b_sign with 已签收 succeeds.
        Modal.Handle(Of FormSigned)(Sub(g)
                                        g.t_signdate.EditValue = New Date(2024, 3, 2)
                                        g.t_signtime.EditValue = "10:00:00"
                                        g.t_signname.Text = "王五"
                                        g.b_sign.PerformClick()
                                        g.t_orderstate.Text = "已签收"
                                        g.b_sign.PerformClick()
                                    End Sub)
        f.b_sign.PerformClick()
        Dim r As DataRow = Order("T1")
        ' Signing with 已签收 stores orderstate 2, and the signer shows on the order form's
        ' t_SignName.
        Assert.Equal(2L, CLng(r("orderstate")))
        Assert.Equal(New Date(2024, 3, 2, 10, 0, 0), CDate(r("signtime")))
        Assert.Equal("王五", f.t_SignName.Text)
        Yes(1)
        ' Cancelling a signature needs a Yes. It returns orderstate to 0 and clears signtime.
        Modal.Handle(Of FormSigned)(Sub(g) g.b_nosigned.PerformClick())
        f.b_sign.PerformClick()
        r = Order("T1")
        Assert.Equal(0L, CLng(r("orderstate")))
        Assert.True(IsDBNull(r("signtime")))
        Assert.Equal(New String() {"请选择签收状态！", "签收成功！", "确认要取消签收么？", "签收记录取消成功！"}, Dialogs.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub SignSeveralFromTheList()
        NewOrder("T1")
        NewOrder("T2")
        Dim f As FormOrderList = OpenList(0, 1)
        Yes(1)
        Modal.Handle(Of FormAddSigned)(Sub(g)
                                           g.t_signdate.EditValue = New Date(2024, 3, 2)
                                           g.t_signtime.EditValue = "11:00:00"
                                           ' The status 不签收 is stored as orderstate 3, while 已签收
                                           ' gives 2 in SignOneOrderAndUndo. The note goes to
                                           ' signmem for every selected order.
                                           g.t_orderstate.Text = "不签收"
                                           g.t_signmem.Text = "拒收"
                                           g.b_sign.PerformClick()
                                       End Sub)
        f.b_sign.PerformClick()
        For Each no As String In {"T1", "T2"}
            Assert.Equal(3L, CLng(Order(no)("orderstate")))
            Assert.Equal("拒收", Order(no)("signmem"))
        Next
        Assert.Equal("签收记录更新成功！", Dialogs.Messages.Last())
    End Sub

    ' ---- O7/O8 回单确认 ----

    <Fact>
    Public Sub ReceiptConfirmOneAndUndo()
        Dim id As String = NewOrder("T1")
        Dim f As FormOrderInfo = OpenOrder(id)
        ' hdstate and hdcwstate are separate flags with separate dialogs (FormHD and FormHDCW).
        ' Confirming and cancelling each asks a question, so one Yes precedes each of the four
        ' clicks.
        Yes(1)
        Modal.Handle(Of FormHD)(Sub(g) g.b_hd.PerformClick())
        f.b_hd.PerformClick()
        Assert.Equal(1L, CLng(Order("T1")("hdstate")))
        Assert.Equal("已确认", f.t_hd.Text)
        Yes(1)
        Modal.Handle(Of FormHDCW)(Sub(g) g.b_hd.PerformClick())
        f.b_hdcw.PerformClick()
        Assert.Equal(1L, CLng(Order("T1")("hdcwstate")))
        Assert.Equal("已确认", f.t_hdcw.Text)
        Yes(1)
        Modal.Handle(Of FormHD)(Sub(g) g.b_nohd.PerformClick())
        f.b_hd.PerformClick()
        Yes(1)
        Modal.Handle(Of FormHDCW)(Sub(g) g.b_nohd.PerformClick())
        f.b_hdcw.PerformClick()
        Assert.Equal(0L, CLng(Order("T1")("hdstate")))
        Assert.Equal(0L, CLng(Order("T1")("hdcwstate")))
        ' The order form's texts follow each flag, switching between 已确认 and 未确认.
        Assert.Equal("未确认", f.t_hdcw.Text)
        Assert.Equal(New String() {"确认要做回单确认么？", "回单确认成功！", "确认要做回单确认（财务）么？", "回单确认（财务）成功！",
                                   "确认要取消回单确认么？", "回单确认取消成功！", "确认要取消回单确认（财务）么？", "回单确认（财务）取消成功！"}, Dialogs.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub ReceiptConfirmSeveralRefusesAConfirmedOne()
        NewOrder("T1")
        NewOrder("T2")
        NewOrder("T3")
        Dim f As FormOrderList = OpenList(1, 2)
        Yes(1)
        ' On the list, b_hd and b_hdcw act on the selection directly after the question, without a
        ' dialog. Rows 1 and 2 are T2 and T1, so they get hdstate 1.
        f.b_hd.PerformClick()
        f.GV.ClearSelection()
        f.GV.SelectRow(0)
        ' Rows 0 and 1 are T3 and T2, so they get hdcwstate 1. That gives hdstate 1,1,0 and
        ' hdcwstate 0,1,1 for T1, T2, T3.
        f.GV.SelectRow(1)
        Yes(1)
        f.b_hdcw.PerformClick()
        Assert.Equal(New Long() {1, 1, 0}, {CLng(Order("T1")("hdstate")), CLng(Order("T2")("hdstate")), CLng(Order("T3")("hdstate"))})
        Assert.Equal(New Long() {0, 1, 1}, {CLng(Order("T1")("hdcwstate")), CLng(Order("T2")("hdcwstate")), CLng(Order("T3")("hdcwstate"))})
        ' 行 0 (T3) 已确认: 整批拒绝
        f.GV.ClearSelection()
        f.GV.SelectRow(0)
        f.GV.SelectRow(2)
        Yes(1)
        ' Rows 0 and 2 are T3 and T1. T1 already has hdstate 1, so the batch is refused and T3's
        ' hdstate stays 0.
        f.b_hd.PerformClick()
        Yes(1)
        ' For the finance flag the same rows are refused because T3 already has hdcwstate 1, so
        ' T1's hdcwstate stays 0.
        f.b_hdcw.PerformClick()
        Assert.Equal(0L, CLng(Order("T3")("hdstate")))
        Assert.Equal(0L, CLng(Order("T1")("hdcwstate")))
        Assert.Equal(New String() {"要对选中订单做回单确认吗？", "回单确认成功！", "要对选中订单做回单确认（财务）吗？", "回单确认（财务）成功！",
                                   "要对选中订单做回单确认吗？", "所选的订单中已有确认回单，请重新选择，本次操作失败！",
                                   "要对选中订单做回单确认（财务）吗？", "所选的订单中已有确认回单（财务），请重新选择，本次操作失败！"}, Dialogs.Messages.ToArray())
    End Sub

    ' ---- O9/O10 跟踪 ----

    <Fact>
    Public Sub TraceOneOrderAddEditDelete()
        Dim f As FormOrderInfo = OpenOrder(NewOrder("T1"))
        Modal.Handle(Of FormTraceInfo)(Sub(g)
                                           g.t_tracestate.Text = "在途"
                                           g.t_tracedate.EditValue = New Date(2024, 3, 1)
                                           g.t_tracetime.EditValue = "12:00:00"
                                           ' The first save has no description and is refused. The
                                           ' second save succeeds and the new trace appears as the
                                           ' only row of GV2.
                                           g.b_save.PerformClick()
                                           g.t_tracedes.Text = "已过济南"
                                           g.b_save.PerformClick()
                                       End Sub)
        f.b_addtrace.PerformClick()
        Assert.Equal(1, f.GV2.RowCount)
        Assert.Equal("已过济南", f.GV2.GetRowCellValue(0, "跟踪描述"))
        ' The edit dialog opens prefilled from the trace row (status 在途). An empty status is
        ' refused, then the save with 到站 succeeds.
        Modal.Handle(Of FormTraceInfo)(Sub(g)
                                           Assert.Equal("在途", g.t_tracestate.Text)
                                           g.t_tracestate.Text = ""
                                           g.b_save.PerformClick()
                                           g.t_tracestate.Text = "到站"
                                           g.t_tracedes.Text = "已到上海"
                                           g.b_save.PerformClick()
                                       End Sub)
        f.b_edittrace.PerformClick()
        Dim r As DataRow = TestDb.Query("select * from OrderTrace").Rows(0)
        Assert.Equal("已到上海", r("tracedes"))
        ' tracedate is not touched in the edit dialog, so the stored time stays at 12:00.
        Assert.Equal(New Date(2024, 3, 1, 12, 0, 0), CDate(r("tracedate")))
        Assert.Equal("已到上海", f.GV2.GetRowCellValue(0, "跟踪描述"))
        f.GV2.SelectRow(0)
        Yes(1)
        ' The delete is soft: the row leaves GV2, but the OrderTrace row stays with isdel set to
        ' 1.
        f.b_deletetrace.PerformClick()
        Assert.Equal(0, f.GV2.RowCount)
        Assert.Equal(1L, CLng(TestDb.Query("select isdel from OrderTrace").Rows(0)(0)))
        Assert.Equal(New String() {"请输入跟踪描述！", "保存成功，是否继续使用窗口？", "请输入跟踪状态！", "修改成功！", "是否确定删除！", "删除成功！"}, Dialogs.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub TraceSeveralFromTheList()
        NewOrder("T1")
        NewOrder("T2")
        ' needupload is set on both orders so the test can check that adding a batch trace resets
        ' it to 0.
        TestDb.Exec("update OrderInfo set needupload=1")
        Dim f As FormOrderList = OpenList(0, 1)
        Modal.Handle(Of FormAddOrderTrace)(Sub(g)
                                               g.t_tracestate.Text = "在途"
                                               g.t_tracedate.EditValue = New Date(2024, 3, 1)
                                               g.t_tracetime.EditValue = "12:00:00"
                                               g.b_save.PerformClick()
                                               g.t_tracedes.Text = "发往上海"
                                               ' Yes is queued inside the handler, just before the
                                               ' second save. The first save is refused for the
                                               ' missing description, and only the second save asks
                                               ' for confirmation.
                                               Yes(1)
                                               g.b_save.PerformClick()
                                           End Sub)
        f.b_addtrace.PerformClick()
        ' One trace row is written for each selected order, each with the same description and
        ' combined date and time.
        Dim t As DataTable = TestDb.Query("select orderno, tracedes, tracedate from OrderTrace order by orderno")
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("T1", t.Rows(0)(0))
        Assert.Equal("T2", t.Rows(1)(0))
        Assert.Equal(New Date(2024, 3, 1, 12, 0, 0), CDate(t.Rows(1)(2)))
        Assert.Equal(0, TestDb.Query("select * from OrderInfo where needupload<>0").Rows.Count)
        Assert.Equal(New String() {"请输入跟踪描述！", "确认要添加跟踪记录，确定吗？", "跟踪记录添加成功！"}, Dialogs.Messages.ToArray())
    End Sub

    ' ---- O10/O11 订单跟踪管理 ----

    <Fact>
    Public Sub TraceListSearchesEditsDeletesAndOpensTheOrder()
        Dim tr As New TalvaRix.OrderTraceDB
        NewOrder("T1")
        NewOrder("T2")
        TestDb.Exec("update OrderInfo set taketime='2024-05-10 08:00:00', sendtime='2024-05-11 08:00:00' where orderno='T2'")
        ' The three traces are inserted through TalvaRix.OrderTraceDB, bypassing the forms, so the
        ' search filters have known data to match.
        tr.Insert("T1", "在途", "已过济南", "2024-03-01 12:00:00", "", "admin")
        tr.Insert("T1", "到站", "已到上海", "2024-03-02 12:00:00", "", "admin")
        tr.Insert("T2", "在途", "已过南京", "2024-05-10 12:00:00", "", "admin")
        Dim f As New FormOrderTraceAdm
        f.Show()
        f.b_search.PerformClick()
        Assert.Equal(3, f.GV.RowCount)
        ' Filters stay in force until b_clear. 已过 matches the 济南 and 南京 traces, giving 2 rows.
        f.t_tracedes.Text = "已过"
        f.b_search.PerformClick()
        Assert.Equal(2, f.GV.RowCount)
        f.t_taketimea.EditValue = New Date(2024, 5, 1)
        ' With the description filter still set, take times from 5/1 to 5/10 keep only T2, whose
        ' taketime is 5/10 08:00. So the end date counts the whole day.
        f.t_taketimeb.EditValue = New Date(2024, 5, 10)
        f.b_search.PerformClick()
        Assert.Equal(1, f.GV.RowCount)
        Assert.Equal("已过南京", f.GV.GetRowCellValue(0, "跟踪描述"))
        f.b_clear.PerformClick()
        f.t_orderno.Text = "T1"
        f.b_search.PerformClick()
        Assert.Equal(2, f.GV.RowCount)
        ' 修改后列表重查
        f.GV.FocusedRowHandle = 0
        Modal.Handle(Of FormTraceInfo)(Sub(g)
                                           g.t_tracedes.Text = "已到上海站"
                                           g.b_save.PerformClick()
                                       End Sub)
        f.b_edit.PerformClick()
        Assert.Equal("已到上海站", f.GV.GetRowCellValue(0, "跟踪描述"))
        f.GV.ClearSelection()
        f.GV.SelectRow(1)
        Yes(1)
        f.b_delete.PerformClick()
        Assert.Equal(1, f.GV.RowCount)
        ' 查看订单
        Modal.Handle(Of FormOrderInfo)(Sub(g) Assert.Equal("T1", g.t_orderno.Text))
        f.b_vieworderinfo.PerformClick()
        TestDb.Exec("update OrderInfo set isdel=1 where orderno='T1'")
        ' Once the order is soft-deleted, the same button reports "订单记录不存在！" instead of opening a
        ' form.
        f.b_vieworderinfo.PerformClick()
        Assert.Equal(New String() {"修改成功！", "是否确定删除！", "删除成功！", "订单记录不存在！"}, Dialogs.Messages.ToArray())
    End Sub

    ' ---- O12 货品 ----

    <Fact>
    Public Sub CargoLinesAddEditDelete()
        Dim f As FormOrderInfo = OpenOrder(NewOrder("T1"))
        Modal.Handle(Of FormOrderCargo)(Sub(g)
                                            ' The add dialog starts with the order's own cargo
                                            ' name, 机床, set by NewOrder.
                                            Assert.Equal("机床", g.t_cargoname.Text)
                                            g.t_pcs.Text = "2"
                                            g.t_wt.Text = "150"
                                            g.t_vol.Text = "1.5"
                                            g.b_save.PerformClick()
                                        End Sub)
        f.b_addcargo.PerformClick()
        Modal.Handle(Of FormOrderCargo)(Sub(g)
                                            g.t_cargoname.Text = "配件"
                                            g.t_pcs.Text = "5"
                                            g.t_vol.Text = "0.5"
                                            g.b_save.PerformClick()
                                        End Sub)
        f.b_addcargo.PerformClick()
        Assert.Equal(2, f.GV.RowCount)
        ' The cargo grid lists newest first, so row 0 is 配件. Its pcs is changed from 5 to 6.
        f.GV.FocusedRowHandle = 0
        Modal.Handle(Of FormOrderCargo)(Sub(g)
                                            Assert.Equal("配件", g.t_cargoname.Text)
                                            g.t_pcs.Text = "6"
                                            g.b_save.PerformClick()
                                        End Sub)
        f.b_editcargo.PerformClick()
        Assert.Equal(6L, CLng(TestDb.Query("select pcs from OrderCargo where cargoname='配件'").Rows(0)(0)))
        f.GV.ClearSelection()
        ' Row 1 is 机床, so deleting it leaves only 配件.
        f.GV.SelectRow(1)
        Yes(1)
        f.b_deletecargo.PerformClick()
        Assert.Equal(1, f.GV.RowCount)
        Assert.Equal("配件", f.GV.GetRowCellValue(0, "品名"))
        ' 未保存的订单
        Dim n As New FormOrderInfo
        n.Show()
        ' An order form opened without l_id has no saved order. Adding cargo is refused with
        ' "请先保存订单信息！" and no dialog opens.
        n.b_addcargo.PerformClick()
        Assert.Equal(New String() {"保存成功，是否继续使用窗口？", "保存成功，是否继续使用窗口？", "修改成功！", "是否确定删除！", "删除成功！", "请先保存订单信息！"}, Dialogs.Messages.ToArray())
    End Sub

    ' ---- O13 费用 ----

    <Fact>
    Public Sub FeeLinesAddEditDeleteAndBilledRefused()
        ' The fee types and the client are seeded so the fee type lookup and the client picker
        ' have rows to offer.
        TestDb.Exec("insert into feeType (feeTypeNo, feeTypeName) values ('F01', '运费')")
        TestDb.Exec("insert into feeType (feeTypeNo, feeTypeName) values ('F02', '装卸费')")
        TestDb.Exec("insert into ClientInfo (code, company) values ('C001', '甲公司')")
        Dim f As FormOrderInfo = OpenOrder(NewOrder("T1"))
        Modal.Handle(Of FormAddOrderFee)(Sub(g)
                                             g.feetype_le.EditValue = "F01/运费"
                                             ' The picker handler is registered inside the outer
                                             ' handler, before Press opens the picker. It focuses
                                             ' row 0 and double-clicks the grid to return
                                             ' C001/甲公司.
                                             Modal.Handle(Of IxteTo.FormClientList)(Sub(c)
                                                                                        c.GV.FocusedRowHandle = 0
                                                                                        Friendly(c.Grid, "OnDoubleClick", EventArgs.Empty)
                                                                                    End Sub)
                                             Press(g.customer_be)
                                             g.feeAmount_tb.Text = "800"
                                             ' The debitCredit value decides which column the
                                             ' amount goes to. 1/应收 stores 800 as debit and 0 as
                                             ' credit, while 0/应付 below stores 120 as credit.
                                             g.debitCredit_tb.Text = "1/应收"
                                             g.b_save.PerformClick()
                                         End Sub)
        f.b_addaccounts.PerformClick()
        Modal.Handle(Of FormAddOrderFee)(Sub(g)
                                             g.feetype_le.EditValue = "F02/装卸费"
                                             ' Here the customer is typed as "code/name" text
                                             ' rather than picked, and it is saved with the same
                                             ' code and name.
                                             g.customer_be.Text = "C001/甲公司"
                                             g.feeAmount_tb.Text = "120"
                                             g.debitCredit_tb.Text = "0/应付"
                                             g.b_save.PerformClick()
                                         End Sub)
        f.b_addaccounts.PerformClick()
        Dim a As DataTable = TestDb.Query("select feetypeno, feetypename, customerno, customername, debit, credit from accounts order by id")
        Assert.Equal(New Object() {"F01", "运费", "C001", "甲公司", 800.0, 0.0}, a.Rows(0).ItemArray)
        Assert.Equal(New Object() {"F02", "装卸费", "C001", "甲公司", 0.0, 120.0}, a.Rows(1).ItemArray)
        Assert.Equal(2, f.GV1.RowCount)
        ' 页脚: 应收、应付各自的合计
        Assert.Equal(800.0, CDbl(f.GV1.Columns(6).SummaryItem.SummaryValue))
        Assert.Equal(120.0, CDbl(f.GV1.Columns(7).SummaryItem.SummaryValue))
        ' The fee grid lists newest first, so row 1 is the F01 fee. The dialog shows its type and
        ' direction, and the amount becomes 900.
        f.GV1.FocusedRowHandle = 1
        Modal.Handle(Of FormAddOrderFee)(Sub(g)
                                             Assert.Equal("F01/运费", g.feetype_le.Text)
                                             Assert.Equal("1/应收", g.debitCredit_tb.Text)
                                             g.feeAmount_tb.Text = "900"
                                             g.b_save.PerformClick()
                                         End Sub)
        f.b_editaccounts.PerformClick()
        Assert.Equal(900.0, TestDb.Query("select debit from accounts where feetypeno='F01'").Rows(0)(0))
        ' 已生成帐单的费用不能改也不能删
        TestDb.Exec("update accounts set accountno='ZD001' where feetypeno='F01'")
        ' FeeDGBind reloads the grid so the form sees the account number just set in the database.
        f.FeeDGBind()
        f.GV1.FocusedRowHandle = 1
        f.b_editaccounts.PerformClick()
        f.GV1.SelectAll()
        ' Selecting all includes the billed F01 fee, so the whole delete is refused. Only row 0
        ' (F02) can then be deleted.
        f.b_deleteaccounts.PerformClick()
        f.GV1.ClearSelection()
        f.GV1.SelectRow(0)
        Yes(1)
        f.b_deleteaccounts.PerformClick()
        Assert.Equal(1, f.GV1.RowCount)
        ' The deleted fee keeps its row, with delperson holding the user's name.
        Assert.Equal("系统管理员", TestDb.Query("select delperson from accounts where feetypeno='F02'").Rows(0)(0))
        Assert.Equal(New String() {"保存成功！", "保存成功！", "保存成功！", "此费用已生成帐单,修改请联系财务！", "所选费用中已生成帐单,删除请联系财务！", "是否确定删除！", "删除成功！"}, Dialogs.Messages.ToArray())
    End Sub

    ' ---- O14 客服 ----

    <Fact>
    Public Sub CustomerServiceNotesAddEditDelete()
        Dim f As FormOrderInfo = OpenOrder(NewOrder("T1"))
        Modal.Handle(Of FormCsInfo)(Sub(g)
                                        ' The first save has no service content and is refused.
                                        ' The second save stores the note with client C001 and
                                        ' time 15:00.
                                        g.t_client.Text = "C001/甲公司"
                                        g.t_csdate.EditValue = New Date(2024, 3, 3)
                                        g.t_cstime.EditValue = "15:00:00"
                                        g.b_save.PerformClick()
                                        g.t_cscontent.Text = "客户询问到货时间"
                                        g.b_save.PerformClick()
                                    End Sub)
        f.b_addcs.PerformClick()
        Modal.Handle(Of FormCsInfo)(Sub(g)
                                        g.t_client.Text = "C002/乙公司"
                                        g.t_csdate.EditValue = New Date(2024, 3, 4)
                                        g.t_cscontent.Text = "通知已签收"
                                        g.b_save.PerformClick()
                                    End Sub)
        f.b_addcs.PerformClick()
        Assert.Equal(2, f.GV3.RowCount)
        ' The notes list newest first, so row 1 is the C001 note. Editing its content leaves
        ' cstime unchanged.
        f.GV3.FocusedRowHandle = 1
        Modal.Handle(Of FormCsInfo)(Sub(g)
                                        Assert.Equal("C001/甲公司", g.t_client.Text)
                                        g.t_cscontent.Text = "客户询问到货时间, 已答复"
                                        g.b_save.PerformClick()
                                    End Sub)
        f.b_editcs.PerformClick()
        Dim r As DataRow = TestDb.Query("select * from CsList where clientno='C001'").Rows(0)
        Assert.Equal("客户询问到货时间, 已答复", r("cscontent"))
        Assert.Equal(New Date(2024, 3, 3, 15, 0, 0), CDate(r("cstime")))
        f.GV3.ClearSelection()
        ' Row 0 is the C002 note, so one note remains after the delete.
        f.GV3.SelectRow(0)
        Yes(1)
        f.b_delcs.PerformClick()
        Assert.Equal(1, f.GV3.RowCount)
        Assert.Equal(New String() {"请输入服务内容！", "保存成功！", "保存成功！", "保存成功！", "是否确定删除！", "删除成功！"}, Dialogs.Messages.ToArray())
    End Sub

    ' ---- O16 资料文件夹 ----

    <Fact>
    Public Sub DocumentsFolderOfTheOrder()
        Dim n As New FormOrderInfo
        n.Show()
        ' An unsaved order cannot open its folder. This gives the single message asserted next.
        n.b_opendocuments.PerformClick()
        Assert.Equal(New String() {"请先保存订单！"}, Dialogs.Messages.ToArray())
        ' 已存订单: 其文件夹交给桌面打开
        Opener.Install()
        OpenOrder(NewOrder("DOC16")).b_opendocuments.PerformClick()
        ' The folder is Documents/<order number> beside the program. No message is added, so the
        ' count stays at 1.
        Assert.Equal({Application.StartupPath & "/Documents/DOC16"}, Opener.Opened())
        Assert.Equal(1, Dialogs.Messages.Count)
        ' FileSrc.ini 空: 程序旁 Documents\<订单号>; 有内容: 该文件夹下的 <订单号>
        Dim ini As String = IO.Path.Combine(Application.StartupPath, "FileSrc.ini")
        Dim fs As New IxteTo.FileSrc
        Try
            Assert.Equal(Application.StartupPath & "\Documents\T1", fs.getDocumentsSrc("T1"))
            ' The ini's first line becomes the base folder even with the trailing CRLF, so T2
            ' resolves to TestDb.Folder joined with T2.
            IO.File.WriteAllText(ini, TestDb.Folder & vbCrLf)
            Assert.Equal(IO.Path.Combine(TestDb.Folder, "T2"), fs.getDocumentsSrc("T2"))
        Finally
            ' The ini is emptied in Finally so later tests get the default folder even if an
            ' assertion above fails.
            IO.File.WriteAllText(ini, "")
        End Try
    End Sub
End Class

' 模态窗体出现时替测试操作它 (每次登记一个计时器, 可以嵌套); 操作后仍开着就关掉, 测试不会挂住
Friend Class Modal
    ''' <summary>
    ''' Each call owns a 50 ms WinForms timer. Its Tick runs on the UI thread, including during the
    ''' message loop of a ShowDialog, so Handle must be called before the click that opens the
    ''' dialog. A handler may register another Handle for a nested dialog.
    ''' </summary>
    Public Shared Sub Handle(Of F As Form)(ByVal act As Action(Of F))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub(s, e)
                               ' The open forms are copied into a list first, because act may open
                               ' or close forms while the loop is running.
                               For Each w As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                   If TypeOf w Is F AndAlso w.Visible AndAlso w.Modal Then
                                       ' The timer is stopped and disposed before act runs, so the
                                       ' handler runs once, for the first visible modal form of
                                       ' type F.
                                       t.Stop()
                                       t.Dispose()
                                       Try
                                           act(CType(w, F))
                                       Catch ex As Exception
                                           ' Exceptions from act, including failed asserts, cannot
                                           ' reach the test through the message loop. They are
                                           ' recorded as messages instead, where the test's
                                           ' Messages assertions expose them.
                                           Dialogs.Messages.Add(ex.Message)
                                       End Try
                                       ' A dialog that act left open, with no DialogResult set, is
                                       ' closed so that ShowDialog returns and the test goes on.
                                       If Not w.IsDisposed AndAlso w.Visible AndAlso w.DialogResult = DialogResult.None Then w.Close()
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub
End Class
