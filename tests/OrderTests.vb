Imports System.Reflection
Imports ZalraLio

' 订单与报价测试共用: 按名字取窗体控件, 调用窗体的事件处理, 处理程序用 ShowDialog 打开的窗体
Friend Module OrderUi
    ''' <summary>
    ''' The flags cover public and non-public instance members, so Private and Friend control
    ''' members are found as well.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Ctl looks for a property with the name first, then a field. An unknown name makes GetField
    ''' return Nothing and the call fail.
    ''' </summary>
    Public Function Ctl(ByVal f As Object, ByVal name As String) As Control
        Dim p As PropertyInfo = f.GetType().GetProperty(name, Any)
        If p IsNot Nothing Then Return CType(p.GetValue(f), Control)
        Return CType(f.GetType().GetField(name, Any).GetValue(f), Control)
    End Function

    ' "name=text" 依次写入控件
    Public Sub Fill(ByVal f As Object, ByVal ParamArray pairs As String())
        For Each p As String In pairs
            Dim i As Integer = p.IndexOf("="c)
            ' Each pair is split at its first "=", so the text itself may contain "=", and
            ' "t_consignee=" sets empty text. A pair without "=" makes Substring throw.
            Ctl(f, p.Substring(0, i)).Text = p.Substring(i + 1)
        Next
    End Sub

    ' 如同点击/双击/离开控件: 调用窗体自己的事件处理
    Public Sub Raise(ByVal f As Object, ByVal handler As String)
        ' The handler is invoked with Nothing as both sender and event args, so it only works for
        ' handlers that use neither.
        f.GetType().GetMethod(handler, Any).Invoke(f, New Object() {Nothing, Nothing})
    End Sub

    ' 选取器窗体: 选中第 row 行并双击
    Public Sub Pick(ByVal picker As Form, ByVal row As Integer)
        ' Every picker is expected to expose its grid view as a member named GV.
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(picker.GetType().GetProperty("GV", Any).GetValue(picker), DevExpress.XtraGrid.Views.Grid.GridView)
        gv.FocusedRowHandle = row
        ' The row is focused first, because the double-click handler takes the focused row as the
        ' pick.
        Raise(picker, "Grid_DoubleClick")
    End Sub

    ''' <summary>
    ''' Rows joins the field's values in grid order, for example "DD3,DD2,DD1", so one string
    ''' comparison checks both membership and order.
    ''' </summary>
    Public Function Rows(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal field As String) As String
        Dim s As New List(Of String)
        For i As Integer = 0 To gv.RowCount - 1
            s.Add(CStr(gv.GetRowCellValue(i, field)))
        Next
        Return String.Join(",", s)
    End Function

    Public Function DayText(ByVal days As Integer) As String
        ' DayText uses the short date format of the current culture, which is the text a date
        ' editor's Text receives through Fill.
        Return Date.Today.AddDays(days).ToShortDateString()
    End Function

    Public Function Sql(ByVal days As Integer, ByVal time As String) As String
        ' Sql builds database time text. A day offset of -5 and "09:00:00" give the date five days
        ' back in yyyy-MM-dd form, then a space and 09:00:00.
        Return Date.Today.AddDays(days).ToString("yyyy-MM-dd ") & time
    End Function
End Module

''' <summary>
''' OrderOpsTests shares the "ui" collection, so xUnit never runs these form tests at the same time
''' as those.
''' </summary>
<Collection("ui")>
Public Class OrderTests
    ''' <summary>
    ''' Each test gets a fresh database and a logged-in admin. The cities and clients KH1 and KH2
    ''' feed the pickers and lookups. Admin's tel of 139 is what the driver picker brings into
    ''' driverTel.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        Ui.LoginAdmin()
        TestDb.Exec("insert into CityInfo (code,cityName) values ('BJ','北京'),('SH','上海')")
        TestDb.Exec("insert into ClientInfo (code,company,addr,man,tel) values ('KH1','甲公司','北京路1号','张三','010-1'),('KH2','乙公司','上海路2号','李四','021-2')")
        TestDb.Exec("update userinfo set tel='139' where code='admin'")
    End Sub

    ''' <summary>
    ''' The send date is one day after the take date so the time check passes. The consignor is left
    ''' for each test to set its own way.
    ''' </summary>
    Private Shared Sub FillOrder(ByVal f As Form)
        Fill(f, "t_des=北京", "t_dep=上海", "t_takedate=" & DayText(0), "t_taketime=08:00:00", "t_senddate=" & DayText(1), "t_sendtime=08:00:00",
             "t_cargoname=steel", "t_pcs=3", "t_wt=40", "t_calcwt=40", "t_pricetype=重量", "t_price=120", "t_consignee=KH2/乙公司")
    End Sub

    ' 三张订单: DD1 今天送达, DD2 十天后, DD3 已签收且回单两项已确认
    Private Shared Sub SeedOrders()
        ' The values are chosen for the list tests. DD1 has take and send times today and an entry
        ' date five days back. DD2 has send time ten days ahead, with only the operations receipt
        ' confirmed. DD3 is signed (state 2) with both receipt flags set.
        TestDb.Exec("insert into OrderInfo (orderNo,custNo,des,dep,mlg,pcs,vol,wt,takeTime,sendTime,consignorName,consigneeName,agentName,csName,OtherName,motoNo,driverName,sales,orderState,hdState,hdcwState,inptdate) values " &
            "('DD1','C1','北京','上海',1200,3,2,40,'" & Sql(0, "06:00:00") & "','" & Sql(0, "18:00:00") & "','甲公司','乙公司','代理A','直客A','其他A','京A1','张司机','王销售',0,0,0,'" & Sql(-5, "09:00:00") & "')," &
            "('DD2','C2','北京','广州',2100,5,7,100,'" & Sql(9, "06:00:00") & "','" & Sql(10, "18:00:00") & "','乙公司','甲公司','代理B','直客B','其他B','京B2','李司机','赵销售',1,1,0,'" & Sql(0, "09:00:00") & "')," &
            "('DD3','C3','上海','北京',1200,1,1,10,'" & Sql(-3, "06:00:00") & "','" & Sql(-2, "18:00:00") & "','甲公司','乙公司','代理A','直客A','其他A','京A1','张司机','王销售',2,1,1,'" & Sql(0, "10:00:00") & "')")
        ' DD1 has two cargo lines and DD2 has one. Each of them has one trace, so the delete test
        ' can check that all of them get flagged.
        TestDb.Exec("insert into OrderCargo (orderno,cargoname,pcs) values ('DD1','a',1),('DD1','b',2),('DD2','c',5)")
        TestDb.Exec("insert into OrderTrace (orderno,tracedes,tracedate) values ('DD1','left','" & Sql(0, "07:00:00") & "'),('DD2','x','" & Sql(0, "07:00:00") & "')")
    End Sub

    ' O1 快速录单: 编号取自 CodeAdm, 选客户带出联系资料, 保存后建文档目录, 继续则换下一个编号
    <Fact>
    Public Sub QuickEntrySavesTheOrderAndMakesItsFolder()
        Dim f As New FormEasyOrder
        f.Show()
        Assert.Equal("DD1", f.t_orderno.Text)
        FillOrder(f)
        ' The picker handler is registered before the button handler is raised. Focus loss then
        ' fills KH1's contact data, including tel 010-1.
        Ui.OnShown(Of IxteTo.FormClientList)(Sub(p) OrderUi.Pick(p, 0))
        Raise(f, "t_consignor_ButtonClick")
        Raise(f, "t_consignor_LostFocus")
        Assert.Equal("010-1", Ctl(f, "t_tela").Text)
        ' Yes answers the "continue?" question after the save. The form stays open with cleared
        ' fields and the next number, DD2.
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.b_save.PerformClick()
        Assert.Equal(New String() {"保存成功，是否继续使用窗口？"}, Dialogs.Messages.ToArray())
        Dim r As DataRow = TestDb.Query("select * from OrderInfo").Rows(0)
        Assert.Equal("DD1|KH1|甲公司|张三|KH2|乙公司|3|120|admin", String.Join("|", r("orderNo"), r("consignorNo"), r("consignorName"), r("consignorMan"), r("consigneeNo"), r("consigneeName"), r("pcs"), r("Price"), r("inptuser")))
        Assert.Equal(Sql(0, "08:00:00"), CDate(r("takeTime")).ToString("yyyy-MM-dd HH:mm:ss"))
        Dim folder As String = IO.Path.Combine(Application.StartupPath, "Documents", "DD1")
        Assert.True(IO.Directory.Exists(folder))
        ' The order folder made by the save is removed so later tests do not find it.
        IO.Directory.Delete(folder)
        Assert.Equal("DD2", f.t_orderno.Text)
        Assert.Equal("", Ctl(f, "t_des").Text)
        f.Close()
    End Sub

    ' O1 订单管理 新增: 订单详细保存后 (继续) 重新载入为修改, 编号锁定; 司机选取器带出电话
    <Fact>
    Public Sub ListAddSavesAndReopensTheOrderForEditing()
        Dim list As New FormOrderList
        list.Show()
        Dim state As String = ""
        Ui.OnShown(Of FormOrderInfo)(Sub(f)
                                      FillOrder(f)
                                      Fill(f, "t_consignor=KH1/甲公司")
                                      Ui.OnShown(Of IxteTo.FormUserList)(Sub(p) OrderUi.Pick(p, 0))
                                      Raise(f, "t_drivername_ButtonClick")
                                      Raise(f, "t_drivername_LostFocus")
                                      Dialogs.Answers.Enqueue(DialogResult.Yes)
                                      f.b_save.PerformClick()
                                      ' The state is captured inside the handler while the form is
                                      ' still open. After a save with Yes, the form reloads as an
                                      ' edit: number locked, l_id 1, state 等待运输.
                                      state = f.t_orderno.Text & "|" & f.t_orderno.Enabled & "|" & f.l_id.Text & "|" & Ctl(f, "t_orderstate").Text
                                  End Sub)
        list.b_add.PerformClick()
        Assert.Equal("DD1|False|1|等待运输|保存成功，是否继续使用窗口？", state & "|" & String.Join(",", Dialogs.Messages))
        Dim r As DataRow = TestDb.Query("select * from OrderInfo").Rows(0)
        ' Picking row 0 of the user list fills the driver as 系统管理员, and focus loss brings in that
        ' user's tel, 139.
        Assert.Equal("系统管理员|139|admin", r("driverName") & "|" & r("driverTel") & "|" & r("inptuser"))
        IO.Directory.Delete(IO.Path.Combine(Application.StartupPath, "Documents", "DD1"))
        list.Close()
    End Sub

    ' O1 保存前的检查: 取货不早于发货 (相等也不行)、编号重复、缺收货客户
    <Fact>
    Public Sub SaveRefusesBadTimesDuplicateNumbersAndMissingClients()
        TestDb.Exec("insert into OrderInfo (orderNo) values ('DD9')")
        Dim f As New FormEasyOrder
        f.Show()
        FillOrder(f)
        ' A send date of today equals the take date of today, with both at 08:00:00, and is
        ' refused.
        Fill(f, "t_consignor=KH1/甲公司", "t_senddate=" & DayText(0))
        f.b_save.PerformClick()
        Fill(f, "t_senddate=" & DayText(1), "t_orderno=DD9")
        f.b_save.PerformClick()
        Fill(f, "t_orderno=DD8", "t_consignee=")
        f.b_save.PerformClick()
        ' Each of the three saves is refused in turn. Only the seeded DD9 row remains in
        ' OrderInfo.
        Assert.Equal(New String() {"发货时间必须小于取货时间！", "订单编号已存在，保存失败！", "请输入收货客户！"}, Dialogs.Messages.ToArray())
        Assert.Equal(1, TestDb.Query("select * from OrderInfo").Rows.Count)
        f.Close()
    End Sub

    ' O2 订单列表: 全部查询的页脚合计, 再逐项条件查询
    <Fact>
    Public Sub ListSearchesByEachCriterionWithFooterSums()
        SeedOrders()
        Dim f As New FormOrderList
        f.Show()
        f.b_search.PerformClick()
        Assert.Equal("DD3,DD2,DD1", OrderUi.Rows(f.GV, "订单编号"))
        ' The footers sum all three orders: count 3, mlg 1200+2100+1200=4500, pcs 3+5+1=9, vol
        ' 2+7+1=10, wt 40+100+10=150.
        Assert.Equal("3|4500|9|10|150", f.GV.Columns(1).SummaryItem.SummaryValue & "|" & f.GV.Columns(5).SummaryItem.SummaryValue & "|" & f.GV.Columns(6).SummaryItem.SummaryValue & "|" & f.GV.Columns(7).SummaryItem.SummaryValue & "|" & f.GV.Columns(8).SummaryItem.SummaryValue)
        ' Each case sets one field, with text matched either in part (乙 finds both 乙公司 consignees)
        ' or after the slash ("X/直客B" finds DD2 by name). The hdstate choices pick the flag pairs
        ' 1/1, 0/0, 1/0, and a finance flag of 1.
        Dim cases As String(,) = {{"t_orderno", "DD2", "DD2"}, {"t_custno", "C3", "DD3"}, {"t_des", "上海", "DD3"}, {"t_dep", "广州", "DD2"},
            {"t_consignor", "KH2/乙公司", "DD2"}, {"t_consignee", "乙", "DD3,DD1"}, {"t_cs", "X/直客B", "DD2"}, {"t_agent", "代理A", "DD3,DD1"},
            {"t_other", "其他B", "DD2"}, {"t_motoNo", "京B2", "DD2"}, {"t_drivername", "张司机", "DD3,DD1"}, {"t_sales", "赵销售", "DD2"},
            {"t_orderstate", "已签收", "DD3"}, {"t_orderstate", "待运输", "DD1"}, {"t_hdstate", "全部已确认", "DD3"}, {"t_hdstate", "全部未确认", "DD1"},
            {"t_hdstate", "操作已确认财务未确认", "DD2"}, {"t_hdstate", "财务已确认", "DD3"}}
        For i As Integer = 0 To cases.GetLength(0) - 1
            ' b_clear runs before every case so that only that case's single criterion is in
            ' force.
            f.b_clear.PerformClick()
            Ctl(f, cases(i, 0)).Text = cases(i, 1)
            f.b_search.PerformClick()
            Assert.Equal(cases(i, 0) & "=" & cases(i, 2), cases(i, 0) & "=" & OrderUi.Rows(f.GV, "订单编号"))
        Next
        Assert.Empty(Dialogs.Messages)
        f.Close()
    End Sub

    ' O2 日期区间 (#日期# 经 Jet 翻译): 终点空着即今天, 终点含当天全天; 今日送达订单
    <Fact>
    Public Sub DateRangesEndTodayByDefaultAndTodayPresetFindsTodaysDeliveries()
        SeedOrders()
        Dim f As New FormOrderList
        f.Show()
        ' Only a start date is given. DD2's take time, nine days ahead, is left out, which shows
        ' the end defaults to today.
        Fill(f, "t_taketimea=" & DayText(-3))
        f.b_search.PerformClick()
        Assert.Equal("DD3,DD1", OrderUi.Rows(f.GV, "订单编号"))
        ' DD2's send time is at 18:00 on day +10 and it is still found, so the end date counts its
        ' whole day.
        Fill(f, "t_taketimea=", "t_sendtimea=" & DayText(-2), "t_sendtimeb=" & DayText(10))
        f.b_search.PerformClick()
        Assert.Equal("DD3,DD2,DD1", OrderUi.Rows(f.GV, "订单编号"))
        ' Entry dates from today onward find DD3 and DD2 but not DD1, which was entered five days
        ' back.
        Fill(f, "t_sendtimea=", "t_sendtimeb=", "t_inptdatea=" & DayText(0))
        f.b_search.PerformClick()
        Assert.Equal("DD3,DD2", OrderUi.Rows(f.GV, "订单编号"))
        ' The today preset finds DD1, the only order with today's send time.
        f.b_TodayOrder.PerformClick()
        Assert.Equal("DD1", OrderUi.Rows(f.GV, "订单编号"))
        Assert.Empty(Dialogs.Messages)
        f.Close()
    End Sub

    ' O3 从列表双击打开订单详细: 各页签载入货品、费用、跟踪、客服
    <Fact>
    Public Sub ListOpensTheOrderWithItsTabs()
        SeedOrders()
        TestDb.Exec("insert into accounts (orderno,feetypename,debit) values ('DD1','运费',30)")
        TestDb.Exec("insert into CsList (orderno,clientname,cscontent) values ('DD1','甲公司','called')")
        Dim f As New FormOrderList
        f.Show()
        f.b_search.PerformClick()
        ' Row 2 is DD1. It is both focused and selected before the double-click handler is raised
        ' directly.
        f.GV.FocusedRowHandle = 2
        f.GV.SelectRow(2)
        Dim seen As String = ""
        Ui.OnShown(Of FormOrderInfo)(Sub(o) seen = o.t_orderno.Text & "|" & o.t_orderno.Enabled & "|" & OrderUi.Rows(o.GV, "品名") & "|" & OrderUi.Rows(o.GV1, "费用类型") & "|" & OrderUi.Rows(o.GV2, "跟踪描述") & "|" & OrderUi.Rows(o.GV3, "服务内容") & "|" & Ctl(o, "t_consignor").Text)
        Raise(f, "Grid_DoubleClick")
        ' DD1's tabs load its cargo newest first (b,a), its fee, its trace, its note, and the
        ' consignor name in t_consignor.
        Assert.Equal("DD1|False|b,a|运费|left|called|甲公司", seen)
        Assert.Empty(Dialogs.Messages)
        f.Close()
    End Sub

    ' O3 修改保存: 写回订单、清上传标志; 否 则关窗
    <Fact>
    Public Sub EditSavesTheOrderAndMarksItForUpload()
        SeedOrders()
        TestDb.Exec("update OrderInfo set needupload=1")
        Dim f As New FormOrderInfo
        ' Id 2 is DD2, the second seeded row.
        f.l_id.Text = "2"
        f.Show()
        Assert.Equal("DD2", f.t_orderno.Text)
        Fill(f, "t_custno=C2b", "t_pcs=6")
        ' Answering No to "continue?" closes the form with DialogResult.Yes.
        Dialogs.Answers.Enqueue(DialogResult.No)
        f.b_save.PerformClick()
        Assert.Equal(DialogResult.Yes, f.DialogResult)
        Dim r As DataRow = TestDb.Query("select * from OrderInfo where id=2").Rows(0)
        ' The save writes the edited fields, sets needupload back to 0 and records admin as
        ' updtuser. The send time survives the load and save unchanged.
        Assert.Equal("C2b|6|0|admin", r("custNo") & "|" & r("pcs") & "|" & r("needupload") & "|" & r("updtuser"))
        Assert.Equal(Sql(10, "18:00:00"), CDate(r("sendTime")).ToString("yyyy-MM-dd HH:mm:ss"))
        IO.Directory.Delete(IO.Path.Combine(Application.StartupPath, "Documents", "DD2"))
        f.Close()
    End Sub

    ' O3 其他打开者按编号找订单 (订单跟踪管理): 找到则打开, 订单已删则提示
    <Fact>
    Public Sub TraceScreenOpensTheOrderOrSaysItIsGone()
        SeedOrders()
        Dim f As New FormOrderTraceAdm
        f.Show()
        f.b_search.PerformClick()
        Dim seen As String = ""
        Ui.OnShown(Of FormOrderInfo)(Sub(o) seen = o.t_orderno.Text)
        ' The focused row's order number is read before the click so the test can compare it with
        ' the number on the opened form.
        f.GV.FocusedRowHandle = 0
        Dim no As String = CStr(f.GV.GetRowCellValue(0, "订单编号"))
        f.b_vieworderinfo.PerformClick()
        Assert.Equal(no, seen)
        TestDb.Exec("update OrderInfo set isdel=1 where orderNo='" & no & "'")
        ' After the soft delete, the same click only reports "订单记录不存在！".
        f.b_vieworderinfo.PerformClick()
        Assert.Equal(New String() {"订单记录不存在！"}, Dialogs.Messages.ToArray())
        f.Close()
    End Sub

    ' O4 删除所选订单连同其货品与跟踪; 回答否则什么都不动
    <Fact>
    Public Sub DeleteFlagsSelectedOrdersWithTheirCargoAndTraces()
        SeedOrders()
        Dim f As New FormOrderList
        f.Show()
        f.b_search.PerformClick()
        f.GV.ClearSelection()
        ' In the list, rows 1 and 2 are DD2 and DD1.
        f.GV.SelectRow(1)
        f.GV.SelectRow(2)
        ' Answering No leaves every order unflagged and produces only the question.
        Dialogs.Answers.Enqueue(DialogResult.No)
        f.b_delete.PerformClick()
        Assert.Equal(0, TestDb.Query("select * from OrderInfo where isdel=1").Rows.Count)
        f.GV.ClearSelection()
        f.GV.SelectRow(1)
        f.GV.SelectRow(2)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.b_delete.PerformClick()
        Assert.Equal(2, TestDb.Query("select * from OrderInfo where isdel=1 and orderno in ('DD1','DD2')").Rows.Count)
        ' Every seeded cargo and trace row belongs to DD1 or DD2, so none remain with isdel 0
        ' after the delete.
        Assert.Equal(0, TestDb.Query("select * from OrderCargo where isdel=0").Rows.Count)
        Assert.Equal(0, TestDb.Query("select * from OrderTrace where isdel=0").Rows.Count)
        ' After the delete the list reloads without the flagged orders, leaving DD3.
        Assert.Equal("DD3", OrderUi.Rows(f.GV, "订单编号"))
        Assert.Equal(New String() {"是否确定删除！", "是否确定删除！", "删除成功！"}, Dialogs.Messages.ToArray())
        f.Close()
    End Sub
End Class
