Imports ZalraLio

' 决策分析: 订单统计 (FormOrderAnalyze), 配载统计 (FormAttemperAnalyze), 公里油耗成本 (oilcost)
<Collection("ui")>
Public Class AnalyzeTests
    ''' <summary>
    ''' Each test starts from a fresh database with dialog capture running and the admin user set as
    ''' the current user, then builds data the way the application itself would. Orders are saved
    ''' through OrderInfoBF and their receipts confirmed through FormHD and FormHDCW; plans are
    ''' inserted through AttmeperDA and moved on through FormStart and FormFinish. The test then
    ''' searches FormOrderAnalyze or FormAttemperAnalyze and compares the totals boxes, joined with
    ''' '|', against sums worked out from that data. The oilcost table holds the single
    ''' per-kilometre fuel cost that both forms read when they open and write when saved.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        IxteTo.PublicInfo.UserInfo.UserName = "系统管理员"
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
    End Sub

    ' 一张订单, 如订单详细保存时那样经 OrderInfoBF 存入; 返回它的 id
    Private Shared Function AddOrder(ByVal no As String, ByVal des As String, ByVal dep As String, ByVal mlg As String, ByVal take As Date,
                                     ByVal pcs As String, ByVal vol As String, ByVal wt As String, ByVal consignor As String, ByVal cs As String) As String
        Dim bf As New MelleNex.OrderInfoBF
        ' The save returns True on success, so a failed save stops the test here rather than at
        ' the id lookup below.
        Assert.True(bf.SaveUpdateInfo("0", no, "", "国内货运", des, dep, mlg, take.ToShortDateString(), "08:00:00", take.AddDays(2).ToShortDateString(), "08:00:00",
                                      "", "", "", pcs, vol, wt, vol, wt, "", "100", "", "", "", "", "", "", consignor, "", "", "",
                                      "", "Receiver", "", "", "", "", "admin", "", "", "", "", "KH9", cs, New DevExpress.XtraEditors.TextEdit, "", ""))
        ' The id is found by order number, so order numbers must be unique within a test; Rows(0)
        ' throws if nothing was stored.
        Return TestDb.Query("select id from OrderInfo where orderno='" & no & "'").Rows(0)(0).ToString()
    End Function

    ' 回单确认 (操作 FormHD, 财务 FormHDCW), 如订单详细打开它们那样先填 l_id
    Private Shared Sub ConfirmReceipt(ByVal id As String, ByVal finance As Boolean)
        ' Queued before the click because b_hd asks for confirmation; each call consumes exactly
        ' one answer.
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        If finance Then
            Dim f As New FormHDCW
            f.l_id.Text = id
            f.Show()
            f.b_hd.PerformClick()
        Else
            Dim f As New FormHD
            f.l_id.Text = id
            f.Show()
            f.b_hd.PerformClick()
        End If
    End Sub

    ' 三张订单, 取货日: D001 = 两周前, D002 = 其后四天, D003 = 其前十一天 (送达都是取货后两天)
    Private Shared ReadOnly Day1 As Date = Today.AddDays(-14)
    ''' <summary>
    ''' Summed over all three orders: mileage 1200+1400+1200 = 3800, pieces 10+4+6 = 20, volume
    ''' 2.5+1.5+3 = 7.0, weight 300+100+200 = 600. Only D001 gets a value in the last argument,
    ''' which the t_cs criterion matches.
    ''' </summary>
    Private Shared Function ThreeOrders() As String()
        Return New String() {
            AddOrder("D001", "上海", "北京", "1200", Day1, "10", "2.5", "300", "Alpha Trading", "Alpha Trading"),
            AddOrder("D002", "上海", "广州", "1400", Day1.AddDays(4), "4", "1.5", "100", "Alpha Trading", ""),
            AddOrder("D003", "北京", "上海", "1200", Day1.AddDays(-11), "6", "3", "200", "Beta Logistics", "")}
    End Function

    Private Shared Function Search(ByVal f As FormOrderAnalyze) As String
        f.b_search.PerformClick()
        ' The totals are only filled by the search, so it is clicked before the six boxes are
        ' read.
        Return f.t_count.Text & "|" & f.t_mlg.Text & "|" & f.t_pcs.Text & "|" & f.t_vol.Text & "|" & f.t_wt.Text & "|" & f.t_allprice.Text
    End Function

    ' R1: 全部订单的票数/里程/件数/体积/重量, 油耗成本 = 公里油耗成本 × 总里程, 改价后 重新计算
    <Fact>
    Public Sub OrderStatisticsTotalsAndCost()
        ThreeOrders()
        ' With a cost of 2 per kilometre the expected total is 2 × 3800 = 7600.
        TestDb.Exec("update oilcost set oilcost=2")
        Dim f As New FormOrderAnalyze
        f.Show()
        Assert.Equal("2", f.t_cost.Text)
        Assert.Equal("3|3800|20|7.0|600|7600", Search(f))
        ' D003 has the earliest pickup date, 11 days before D001.
        Assert.Equal("D003", f.GV.GetRowCellValue(0, "订单编号"))
        f.t_cost.Text = "2.5"
        ' Recalculate uses the edited cost without a new search: 2.5 × 3800 = 9500.
        f.b_rcalc.PerformClick()
        Assert.Equal("9500", f.t_allprice.Text)
        Assert.Empty(Dialogs.Messages)
        f.Dispose()
    End Sub

    ' R1 条件: 日期段含结束那一整天, 只给起点时止于今天; 客户按 代码/名称 的名称部分; 状态与回单确认
    <Fact>
    Public Sub OrderStatisticsCriteria()
        Dim ids As String() = ThreeOrders()
        ConfirmReceipt(ids(0), False)
        ConfirmReceipt(ids(0), True)
        ConfirmReceipt(ids(1), False)
        Dim f As New FormOrderAnalyze
        f.Show()
        f.t_taketimea.Text = Day1.ToShortDateString()
        f.t_taketimeb.Text = Day1.AddDays(3).ToShortDateString()
        ' Day1 to Day1+3 catches only D001 (1200 km); D002 is picked up on Day1+4.
        Assert.StartsWith("1|1200|", Search(f))
        f.t_taketimeb.Text = Day1.AddDays(4).ToShortDateString()   ' 那天 08:00 取货的也算
        ' With the end date on Day1+4, D002 is included: 1200 + 1400 = 2600.
        Assert.StartsWith("2|2600|", Search(f))
        f.t_taketimea.Text = "" : f.t_taketimeb.Text = ""
        ' Deliveries fall on Day1-9, Day1+2 and Day1+6, all before today (Day1+14), so all three
        ' match.
        f.t_sendtimea.Text = Day1.AddDays(-9).ToShortDateString()   ' 没有止日: 到今天为止
        Assert.StartsWith("3|", Search(f))
        f.t_sendtimea.Text = ""
        ' Only the part after the slash is used, and "Alpha" matches both "Alpha Trading" orders,
        ' so the match is not an exact comparison.
        f.t_consignor.Text = "KH1/Alpha"
        Assert.StartsWith("2|2600|", Search(f))
        f.t_consignor.Text = ""
        ' Only D001 has a value in this field, so only it matches.
        f.t_cs.Text = "KH1/Alpha Trading"
        Assert.StartsWith("1|1200|", Search(f))
        f.t_cs.Text = ""
        Dim byState As New List(Of String)
        ' Expected counts follow from the setup: D001 is confirmed by both operations and finance,
        ' D002 by operations only, and D003 by neither.
        For Each s As String In New String() {"全部已确认", "全部未确认", "操作已确认", "操作已确认财务未确认", "财务已确认"}
            f.t_hdstate.Text = s
            byState.Add(Search(f).Split("|"c)(0))
        Next
        Assert.Equal("1 1 2 1 1", String.Join(" ", byState))
        f.t_hdstate.Text = ""
        f.t_orderstate.Text = "待运输"
        Assert.StartsWith("3|", Search(f))
        f.t_orderstate.Text = "已签收"
        Assert.StartsWith("0|", Search(f))
        ' Confirmation prompts and success notices from ConfirmReceipt are filtered out; any other
        ' message fails the test.
        Assert.Empty(Dialogs.Messages.FindAll(Function(m) Not m.StartsWith("确认要") AndAlso Not m.EndsWith("成功！")))
        f.Dispose()
    End Sub

    ' R3: 两个统计窗体都把公里油耗成本存入 oilcost, 另一个打开时读出
    <Fact>
    Public Sub FuelPriceIsSavedFromBothForms()
        Dim o As New FormOrderAnalyze
        o.Show()
        o.t_cost.Text = "3.2"
        o.b_save.PerformClick()
        o.Dispose()
        ' FormOrderAnalyze's save writes to the table directly, so the value can be checked before
        ' the other form opens.
        Assert.Equal(3.2, CDbl(TestDb.Query("select oilcost from oilcost").Rows(0)(0)))
        Dim a As New FormAttemperAnalyze
        a.Show()
        Assert.Equal("3.2", a.t_cost.Text)
        a.t_cost.Text = "4"
        a.b_save.PerformClick()
        a.Dispose()
        Dim o2 As New FormOrderAnalyze
        o2.Show()
        Assert.Equal("4", o2.t_cost.Text)
        o2.Dispose()
        Assert.Equal(New String() {"保存成功！", "保存成功！"}, Dialogs.Messages.ToArray())
        ' After two saves there is still one row, so a save updates the existing row rather than
        ' inserting a new one.
        Assert.Equal(1, TestDb.Query("select count(*) from oilcost").Rows(0)(0))
    End Sub

    ' 一个配载计划, 如车辆配载那样经 AttmeperDA 存入; 发车 (FormStart) 与到达 (FormFinish) 如配载管理那样填 l_id
    Private Shared Function AddPlan(ByVal no As String, ByVal driver As String, ByVal plan As Date, ByVal start As Date?, ByVal finish As Date?, ByVal mlg As String, ByVal oil As String) As String
        Dim da As New TalvaRix.AttmeperDA
        ' Every plan runs Shanghai to Beijing and is planned at 08:00 on the given day.
        da.Insert(no, "沪A" & no, driver, "", "0", "0", "上海", "北京", plan.ToShortDateString() & " 08:00:00", "admin")
        Dim id As String = TestDb.Query("select id from Attemper where planno='" & no & "'").Rows(0)(0).ToString()
        ' Passing Nothing for start or finish skips that step and leaves the plan at an earlier
        ' state.
        If start.HasValue Then
            Dim s As New FormStart
            s.l_id.Text = id
            s.Show()
            s.t_startdate.Text = start.Value.ToShortDateString()
            s.t_starttime.Text = "09:00:00"
            s.Confirm.PerformClick()
        End If
        If finish.HasValue Then
            Dim f As New FormFinish
            f.l_id.Text = id
            f.Show()
            f.t_finishdate.Text = finish.Value.ToShortDateString()
            f.t_finishtime.Text = "18:00:00"
            ' Mileage and oil are entered only on arrival, so an unfinished plan adds nothing to
            ' those sums.
            f.t_MLG.Text = mlg
            f.t_OIL.Text = oil
            f.Confirm.PerformClick()
        End If
        Return id
    End Function

    ''' <summary>
    ''' Only P001 (1200 km, 150 oil) and P004 (800 km, 90 oil) arrive, giving sums of 2000 km and
    ''' 240 oil; P002 only departs and P003 never starts.
    ''' </summary>
    Private Shared Sub FourPlans()
        AddPlan("P001", "Zhang", Day1, Day1, Day1.AddDays(1), "1200", "150")
        AddPlan("P002", "Li", Day1.AddDays(4), Day1.AddDays(4), Nothing, "", "")
        AddPlan("P003", "Zhang", Day1.AddDays(9), Nothing, Nothing, "", "")
        AddPlan("P004", "Li", Day1.AddDays(2), Day1.AddDays(2), Day1.AddDays(3), "800", "90")
    End Sub

    Private Shared Function Search(ByVal f As FormAttemperAnalyze) As String
        f.b_search.PerformClick()
        Return f.t_count.Text & "|" & f.t_mlg.Text & "|" & f.t_oil.Text & "|" & f.t_allprice.Text
    End Function

    ' R4: 全部计划, 状态列, 票数, Σ里程, Σ油耗, 成本 = 公里油耗成本 × Σ里程; 重新计算
    <Fact>
    Public Sub PlanStatisticsTotalsStateAndCost()
        FourPlans()
        TestDb.Exec("update oilcost set oilcost=1.5")
        Dim f As New FormAttemperAnalyze
        f.Show()
        ' Cost = 1.5 × 2000 = 3000.
        Assert.Equal("4|2000|240|3000", Search(f))
        Dim states As New List(Of String)
        For i As Integer = 0 To 3
            states.Add(f.GV.GetRowCellValue(i, "配载单号") & "=" & f.GV.GetRowCellValue(i, "配载状态"))
        Next
        Assert.Equal("P001=已送达 P002=已发车 P003=待配载 P004=已送达", String.Join(" ", states))
        f.t_cost.Text = "2"
        ' 2 × 2000 = 4000, again without a new search.
        f.b_rcalc.PerformClick()
        Assert.Equal("4000", f.t_allprice.Text)
        ' The only messages allowed are the success notices from FormStart and FormFinish.
        Assert.Empty(Dialogs.Messages.FindAll(Function(m) Not m.EndsWith("操作成功!")))
        f.Dispose()
    End Sub

    ' R4 条件: 状态, 计划/发车/到达日期段 (含结束那一整天), 司机, 单号开头
    <Fact>
    Public Sub PlanStatisticsCriteria()
        FourPlans()
        Dim f As New FormAttemperAnalyze
        f.Show()
        Dim found As New List(Of String)
        f.t_state.Text = "已到达"
        found.Add(Search(f))
        f.t_state.Text = "待配载"
        found.Add(Search(f))
        f.t_state.Text = ""
        f.t_finishtime1.Text = Day1.ToShortDateString()
        ' P001 arrives on Day1+1 at 18:00 and is counted; P004 arrives on Day1+3 and is not.
        f.t_finishtime2.Text = Day1.AddDays(1).ToShortDateString()
        found.Add(Search(f))
        ' Without an end date both arrivals match: 1200 + 800 km and 150 + 90 oil.
        f.t_finishtime2.Text = ""   ' 没有止日: 到今天为止
        found.Add(Search(f))
        f.t_finishtime1.Text = ""
        f.t_plantime1.Text = Day1.ToShortDateString()
        ' Plans dated Day1, Day1+2 and Day1+4 match (P001, P004, P002); P002 adds no mileage, so
        ' the sum stays 2000.
        f.t_plantime2.Text = Day1.AddDays(4).ToShortDateString()
        found.Add(Search(f))
        f.t_plantime1.Text = "" : f.t_plantime2.Text = ""
        ' Li's P002 departs on Day1+4 and P004 on Day1+2, so both match, but only P004 has
        ' arrived: 800 km and 90 oil.
        f.t_starttime1.Text = Day1.AddDays(2).ToShortDateString()
        f.t_drivername.Text = "Li"
        found.Add(Search(f))
        f.t_starttime1.Text = "" : f.t_drivername.Text = ""
        ' All four plan numbers begin with this text, so only the count is compared.
        f.t_planNo.Text = "P00"
        found.Add(Search(f).Split("|"c)(0))
        Assert.Equal(New String() {"2|2000|240|0", "1|0|0|0", "1|1200|150|0", "2|2000|240|0", "3|2000|240|0", "2|800|90|0", "4"}, found.ToArray())
        Assert.Empty(Dialogs.Messages.FindAll(Function(m) Not m.EndsWith("操作成功!")))
        f.Dispose()
    End Sub
End Class
