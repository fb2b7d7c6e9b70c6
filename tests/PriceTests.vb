Imports ZalraLio

''' <summary>
''' The "ui" collection and the assembly-wide switch in Support.vb keep these tests running one
''' after another, as each one rewrites DB.ini and the shared dialog lists.
''' </summary>
<Collection("ui")>
Public Class PriceTests
    Public Sub New()
        ' The database must exist before the admin login, and Dialogs.Start disposes forms left by
        ' an earlier test so their message boxes are not counted here.
        TestDb.Fresh()
        Dialogs.Start()
        Ui.LoginAdmin()
        ' Type 1 is the domestic 北京-上海 route and type 2 the international 北京-东京 one; the mileage
        ' tests rely on this split.
        TestDb.Exec("insert into MlgInfo (start,arrive,mlg,type) values ('北京','上海',1200,1),('北京','东京',2100,2)")
        ' Seeded quotes get ids 1-3 in this order: weight brackets 0-100 at 3 and 100-500 at 2.5
        ' on 北京-上海, and a whole-truck price of 900 on 北京-广州.
        TestDb.Exec("insert into AutoPriceInfo (code,pricename,transporttype,des,dep,pricetype,minvalue,maxvalue,price,mem) values " &
            "('BJ7','w1','国内','北京','上海','重量',0,100,3,'n1'),('BJ8','w2','国内','北京','上海','重量',100,500,2.5,''),('BJ9','t','国内','北京','广州','整车',0,0,900,'')")
    End Sub

    ' P1 新增: 自动报价设置 新增 -> 报价信息, 编号取自 CodeAdm 'Price', 保存后列表重载
    <Fact>
    Public Sub QuoteAddedFromTheListGetsThePriceNumber()
        Dim list As New FormPriceList
        list.Show()
        Dim code As String = ""
        ' Registered before b_add is clicked, because the click opens the info form and its fields
        ' can only be filled once it is shown.
        Ui.OnShown(Of FormPriceInfo)(Sub(f)
                                      code = f.t_code.Text
                                      Fill(f, "t_pricename=京沪体积", "s_transportType=国内", "t_des=北京", "t_dep=上海", "s_pricetype=体积", "t_min=0", "t_max=50", "t_price=80", "t_mem=m1")
                                      ' Answers No to the save prompt that asks whether to keep
                                      ' the window open, so the form closes and the list reloads.
                                      Dialogs.Answers.Enqueue(DialogResult.No)
                                      f.b_save.PerformClick()
                                  End Sub)
        list.b_add.PerformClick()
        Assert.Equal("BJ1", code)
        Dim r As DataRow = TestDb.Query("select * from AutoPriceInfo where code='BJ1'").Rows(0)
        Assert.Equal("京沪体积|国内|体积|0|50|80|m1|admin", String.Join("|", r("pricename"), r("transporttype"), r("pricetype"), r("minvalue"), r("maxvalue"), r("price"), r("mem"), r("inptuser")))
        ' The new quote is id 4 and the grid lists by descending id, so it comes ahead of the
        ' three seeded ones.
        Assert.Equal("BJ1,BJ9,BJ8,BJ7", OrderUi.Rows(list.GV, "code"))
        list.Close()
    End Sub

    ' P1 范围: 体积/重量要最小值、最大值且不小于最小值; 整车的上下限一律存 0
    <Fact>
    Public Sub RangeMustHoldForVolumeAndWeightOnly()
        Dim f As New FormPriceInfo
        f.Show()
        Fill(f, "t_pricename=x", "s_transportType=国内", "t_des=北京", "t_dep=上海", "s_pricetype=重量", "t_min=100", "t_max=50", "t_price=2")
        f.b_save.PerformClick()
        ' With the minimum cleared, the save stops at the missing-minimum message.
        Fill(f, "t_min=")
        f.b_save.PerformClick()
        ' With the minimum still empty, a maximum of 0 is reported as a missing maximum, not as a
        ' missing minimum.
        Fill(f, "t_max=0")
        f.b_save.PerformClick()
        ' For 整车 an inverted range of 5 and 1 is accepted, and both bounds are stored as 0.
        Fill(f, "s_pricetype=整车", "t_min=5", "t_max=1")
        Dialogs.Answers.Enqueue(DialogResult.No)
        f.b_save.PerformClick()
        Assert.Equal(New String() {"最大值必须大于或等于最小值！", "请输入重量最小值！", "请输入重量最大值！", "保存成功，是否继续使用窗口？"}, Dialogs.Messages.ToArray())
        Assert.Equal("0|0", String.Join("|", TestDb.Query("select minvalue,maxvalue from AutoPriceInfo where pricename='x'").Rows(0).ItemArray))
        f.Close()
    End Sub

    ' P1 修改: 载入全部字段 (含备注), 保存只改该条
    <Fact>
    Public Sub EditLoadsTheQuoteAndKeepsItsNote()
        Dim f As New FormPriceInfo
        ' The id must be set before Show, because loading by id happens when the form is shown; id
        ' 1 is the seeded BJ7 quote.
        f.l_id.Text = "1"
        f.Show()
        Assert.Equal("BJ7|w1|北京|上海|重量|100|n1", String.Join("|", f.t_code.Text, f.t_pricename.Text, f.t_des.Text, f.t_dep.Text, f.s_pricetype.Text, f.t_max.Text, f.t_mem.Text))
        Fill(f, "t_price=3.5")
        f.b_save.PerformClick()
        Assert.Equal(New String() {"修改成功！"}, Dialogs.Messages.ToArray())
        ' Only the price changes; the note stays and the editing user is recorded.
        Assert.Equal("3.5|n1|admin", String.Join("|", TestDb.Query("select price,mem,updtuser from AutoPriceInfo where id=1").Rows(0).ItemArray))
        Assert.Equal(2.5, TestDb.Query("select price from AutoPriceInfo where id=2").Rows(0)(0))
        f.Close()
    End Sub

    ' P1 查询: 只按填了的条件过滤 (空的车辆类型不参与), 始发/目的地模糊匹配
    <Fact>
    Public Sub SearchUsesOnlyTheFilledCriteria()
        Dim f As New FormPriceList
        f.Show()
        Fill(f, "s_pricetype=重量")
        f.b_submit.PerformClick()
        Assert.Equal("BJ8,BJ7", OrderUi.Rows(f.GV, "code"))
        ' Clearing the price type drops that filter, and 广 matches 广州 by partial match, leaving
        ' only BJ9.
        Fill(f, "s_pricetype=", "t_dep=广")
        f.b_submit.PerformClick()
        Assert.Equal("BJ9", OrderUi.Rows(f.GV, "code"))
        Assert.Empty(Dialogs.Messages)
        f.Close()
    End Sub

    ' P1 删除: 所选报价标记删除并记下操作人; 没选则什么都不问
    <Fact>
    Public Sub DeleteFlagsTheSelectedQuotes()
        Dim f As New FormPriceList
        f.Show()
        f.GV.ClearSelection()
        f.b_del.PerformClick()
        Assert.Empty(Dialogs.Messages)
        ' The grid is in descending id order, so rows 0 and 2 are BJ9 (id 3) and BJ7 (id 1).
        f.GV.SelectRow(0)
        f.GV.SelectRow(2)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.b_del.PerformClick()
        Assert.Equal(New String() {"是否确定删除！", "删除成功！"}, Dialogs.Messages.ToArray())
        ' Ids 1 and 3 are flagged with the deleting user; id 2 keeps isdel 0 and an empty user.
        Assert.Equal("1|admin,0|,1|admin", String.Join(",", TestDb.Query("select isdel||'|'||updtuser from AutoPriceInfo order by id").Rows.Cast(Of DataRow)().Select(Function(r) r(0))))
        Assert.Equal("BJ8", OrderUi.Rows(f.GV, "code"))
        f.Close()
    End Sub

    ' P2 订单详细 双击 计算运价: 单价 x 计费重量
    <Fact>
    Public Sub FreightFillsInFromTheMatchingQuote()
        Dim f As New FormOrderInfo
        f.Show()
        ' 40 falls in the 0-100 bracket priced at 3, so the freight is 40 x 3 = 120.
        Fill(f, "t_des=北京", "t_dep=上海", "t_pricetype=重量", "t_calcwt=40")
        Raise(f, "l_price_DoubleClick")
        Assert.Equal("120", Ctl(f, "t_price").Text)
        f.Close()
    End Sub

    ' P2 规则: 区间左闭右开 (100 落在 100-500), 整车取整价, 没有报价则提示 (快速录单)
    <Fact>
    Public Sub BracketsAreHalfOpenTruckTakesTheWholePriceAndNoQuoteSaysSo()
        Dim bf As New MelleNex.OrderInfoBF
        ' 100 is the lower bound of the 100-500 bracket, so the result is 100 x 2.5 = 250, not 100
        ' x 3.
        Assert.Equal("250", bf.CalcPrice("北京", "上海", "重量", "100", "0"))
        ' 99 stays in the 0-100 bracket: 99 x 3 = 297.
        Assert.Equal("297", bf.CalcPrice("北京", "上海", "重量", "99", "0"))
        ' The whole-truck quote ignores the weight and returns the flat 900.
        Assert.Equal("900", bf.CalcPrice("北京", "广州", "整车", "0", "0"))
        Dim f As New FormEasyOrder
        f.Show()
        ' No volume quote exists for 北京-广州, so the price stays empty and a message is shown.
        Fill(f, "t_des=北京", "t_dep=广州", "t_pricetype=体积", "t_calcvol=3")
        Raise(f, "l_price_DoubleClick")
        Assert.Equal("", Ctl(f, "t_price").Text)
        Assert.Equal(New String() {"没有对应的报价信息！"}, Dialogs.Messages.ToArray())
        f.Close()
    End Sub

    ' P3 双击 计算里程 (快速录单) 与里程选取器 (订单详细) 都填入里程
    <Fact>
    Public Sub MileageFillsInFromTheRouteRecordOrThePicker()
        Dim f As New FormEasyOrder
        f.Show()
        Fill(f, "t_des=北京", "t_dep=上海")
        Raise(f, "l_mlg_DoubleClick")
        Assert.Equal("1200", Ctl(f, "t_mlg").Text)
        f.Close()
        Dim o As New FormOrderInfo
        o.Show()
        ' Row 1 of the picker is taken, and it yields 2100, the 北京-东京 distance.
        Ui.OnShown(Of IxteTo.FormMlgList)(Sub(p) OrderUi.Pick(p, 1))
        Raise(o, "b_mlg_ButtonClick")
        Assert.Equal("2100", Ctl(o, "t_mlg").Text)
        o.Close()
    End Sub

    ' P3 规则: 国际运输查 type 2 的记录, 国内查 type 1; 没有记录则提示
    <Fact>
    Public Sub InternationalScopeUsesItsOwnRecordsAndAMissingRouteSaysSo()
        Dim ap As New MelleNex.AutoPrice
        ' 国际运输 selects the type 2 records, where 北京-东京 is 2100.
        Assert.Equal("2100", ap.ViewMlg("国际运输", "北京", "东京"))
        ' 国内 reads type 1, which has no 北京-东京 row, so Nothing is returned and the message names
        ' both places.
        Assert.Null(ap.ViewMlg("国内", "北京", "东京"))
        Assert.Equal(New String() {"没有北京到东京的里程记录！"}, Dialogs.Messages.ToArray())
    End Sub
End Class
