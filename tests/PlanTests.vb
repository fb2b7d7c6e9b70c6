Imports System.Reflection
Imports ZalraLio

' 配载运输与运输跟踪 (D1-D11): 订单与货物经程序自己的类建立, 计划经窗体建立或经 AttmeperDA
<Collection("ui")>
Public Class PlanTests
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        ' The forms read the user's rights from this row, which is why the last test reloads it
        ' after changing a right.
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
        IxteTo.PublicInfo.UserInfo.UserCode = "admin"
        ' This display name is what the forms write into editMan, inptuser and updtuser, so the
        ' assertions expect 系统管理员 rather than the login code.
        IxteTo.PublicInfo.UserInfo.UserName = "系统管理员"
        ' Every constructor assigns a new empty table to this shared vehicle table, so nothing
        ' from an earlier test stays in it.
        IxteTo.BasicTalbe.S_MotoDt = New DataTable
    End Sub

    ' 一个订单 (经 OrderInfoDB) 及其货物 (经 OrderCargo 的规则), cargo: 品名, 件数, 重量, 体积, ...
    Private Sub Order(ByVal no As String, ByVal des As String, ByVal dep As String, ByVal take As String, ByVal consignor As String, ByVal addr As String, ByVal ParamArray cargo() As String)
        ' 参数依次: orderNo .. cargoName(10), package .. paytype(20), sales .. consigneeName(30), consigneeTel .. csNo(40), csName, otherNo, otherName
        Call New TalvaRix.OrderInfoDB().Insert(no, "", "", des, dep, "0", take, take, "", "", _
            "", "1", "0", "0", "0", "0", "", "0", "", "", _
            "", "", "", consignor, consignor & "公司", "", addr, "", "KH9", "KH9公司", _
            "", "Far Rd", "", "", "admin", "", "", "", "", "", _
            "", "", "")
        ' Cargo values come in groups of four: name, pieces, weight, volume. For example,
        ' "wood","2","500","3","beam","1","300","1" saves two rows, each with package "box". A
        ' count that is not a multiple of four indexes past the end of the array. Each save must
        ' return True.
        For i As Integer = 0 To cargo.Length - 1 Step 4
            Assert.True(New MelleNex.OrderCargo().SaveUpdateInfo("0", no, cargo(i), "box", cargo(i + 1), cargo(i + 2), cargo(i + 3), "", "admin", New DevExpress.XtraEditors.GroupControl))
        Next
        ' Setup dialogs are dropped here so that each test's Messages assertion sees only what the
        ' forms under test reported.
        Dialogs.Messages.Clear()
    End Sub

    ''' <summary>
    ''' This inserts a plan straight through the data class without any form. The number, vehicle,
    ''' driver, weight, volume, destination, departure and time are passed through unchanged, and
    ''' the user is admin.
    ''' </summary>
    Private Sub Plan(ByVal no As String, ByVal moto As String, ByVal driver As String, ByVal wt As String, ByVal vol As String, ByVal des As String, ByVal dep As String, ByVal time As String)
        Call New TalvaRix.AttmeperDA().Insert(no, moto, driver, "", wt, vol, des, dep, time, "admin")
    End Sub

    Private Function PlanId(ByVal no As String) As String
        ' This takes the first matching row, so it throws when no plan has that number. Ids depend
        ' on insertion order in the fresh database.
        Return TestDb.Query("select id from Attemper where planno='" & no & "'").Rows(0)(0).ToString()
    End Function

    ' 当 ShowDialog 打开 T 时执行 act, 之后若仍开着就关上 (测试不会挂住)
    Private Sub OnOpen(Of T As Form)(ByVal act As Action(Of T))
        ' The Timer's Tick is handled on the UI thread by the message loop that ShowDialog pumps.
        ' That is how this code reaches a modal form while the click that opened it is still
        ' blocked. So OnOpen must be called before the action that opens the dialog.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub(s, e)
                                ' The open forms are copied to a list first because act or Close
                                ' can open or close forms while the loop runs.
                                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                    ' Only a visible modal instance counts, so a form of the same
                                    ' type opened with Show is never taken for the dialog.
                                    If TypeOf f Is T AndAlso f.Visible AndAlso f.Modal Then
                                        ' The timer is stopped before act runs. If it were not, it
                                        ' would tick again inside any nested modal loop that act
                                        ' starts, such as the vehicle list in D1, and would run
                                        ' act twice on the same dialog.
                                        tm.Stop()
                                        tm.Dispose()
                                        ' A failing Assert inside act would otherwise unwind
                                        ' through the dialog loop. Here it is recorded in
                                        ' Dialogs.Messages instead, so the tests' exact or empty
                                        ' Messages checks also catch failures raised inside
                                        ' dialogs.
                                        Try
                                            act(CType(f, T))
                                        Catch ex As Exception
                                            Dialogs.Messages.Add(ex.Message)
                                        End Try
                                        ' If act left the dialog open, it is closed here so that
                                        ' ShowDialog returns and the test can continue. If the
                                        ' form already closed itself, nothing more happens.
                                        If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    ' 调用窗体的私有事件处理 (双击表格、编辑框按钮)
    Private Sub Handler(ByVal f As Object, ByVal name As String)
        ' The method is looked up by name among non-public instance members and called with
        ' Nothing as both sender and event arguments. It therefore has to take exactly two
        ' parameters, and an unknown name fails with a null reference.
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Nothing, Nothing})
    End Sub

    ' 值以 | 相连, 时间写成 yyyy-MM-dd HH:mm:ss
    Private Function Row(ByVal ParamArray v() As Object) As String
        ' Dates get a fixed format so the comparison does not depend on culture. For example,
        ' Row("PZ1", #5/10/2024 10:00:00 AM#) gives "PZ1|2024-05-10 10:00:00".
        Return String.Join("|", v.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy-MM-dd HH:mm:ss"), CStr(x))))
    End Function

    ''' <summary>
    ''' The values are read in the grid's current row order and joined with commas. An empty grid
    ''' gives "".
    ''' </summary>
    Private Function Cells(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal col As String) As String
        Dim l As New List(Of String)
        For i As Integer = 0 To gv.RowCount - 1
            l.Add(CStr(gv.GetRowCellValue(i, col)))
        Next
        Return String.Join(",", l)
    End Function

    ''' <summary>
    ''' Names come back in OrderCargo id order, which is the order the cargo was saved. A plan with
    ''' no cargo gives "".
    ''' </summary>
    Private Function Planned(ByVal no As String) As String
        Return Joined("select cargoname from OrderCargo where planno='" & no & "' order by id")
    End Function

    ''' <summary>
    ''' Only the first column of each row is used.
    ''' </summary>
    Private Function Joined(ByVal sql As String) As String
        Dim l As New List(Of String)
        For Each r As DataRow In TestDb.Query(sql).Rows
            l.Add(CStr(r(0)))
        Next
        Return String.Join(",", l)
    End Function

    ' D1: 新增配载计划, 车辆选择带出载重与体积, 没有司机时不存
    <Fact>
    Public Sub NewPlanTakesNumberAndVehicleLoad()
        ' There are two vehicles. The list's row 1 is the one whose values, B2, 5 and 20, end up
        ' on the saved plan.
        TestDb.Exec("insert into MotoInfo (motoNo, motoName, driver, loadVol, loadWt) values ('A1','big','zs',40,10), ('B2','small','ls',20,5)")
        Dim a As New Attemper
        a.Show()
        ' SelectPlan is opened by the Select2 click further down. The first save has no driver, so
        ' it only produces "请输入司机！" and stores nothing.
        OnOpen(Of SelectPlan)(Sub(p)
                                  p.B_Save.PerformClick()
                                  ' This is registered before the button handler is invoked
                                  ' because that handler opens the vehicle list modally. Focusing
                                  ' row 1 and double-clicking picks B2.
                                  OnOpen(Of IxteTo.FormMotoList)(Sub(m)
                                                                     m.GV.FocusedRowHandle = 1
                                                                     Handler(m, "Grid_DoubleClick")
                                                                 End Sub)
                                  Handler(p, "be_MotorNO_ButtonClick1")
                                  ' 再开车辆选择而不选就关上, 载重与体积不变
                                  OnOpen(Of IxteTo.FormMotoList)(Sub(m) m.b_exit.PerformClick())
                                  Handler(p, "be_MotorNO_ButtonClick1")
                                  p.be_driver.Text = "张三"
                                  p.BE_Des.Text = "Hangzhou"
                                  p.BE_Dep.Text = "Nanjing"
                                  ' Only a date is typed. The stored time of 10:00:00 in the
                                  ' assertion comes from the form, and the plan number PZ1 is
                                  ' generated by the form.
                                  p.t_PlanDate.Text = "2024-05-10"
                                  p.B_Save.PerformClick()
                              End Sub)
        a.Select2.PerformClick()
        Dim r As DataRow = TestDb.Query("select * from Attemper").Rows(0)
        Assert.Equal("PZ1|B2|张三|5|20|2024-05-10 10:00:00", Row(r("PlanNO"), r("MotorNO"), r("Driver"), r("loadWt"), r("loadVol"), r("PlanTime")))
        Assert.Equal("PZ1", Cells(a.GV2, "PlanNO"))
        Assert.Equal(New String() {"请输入司机！"}, Dialogs.Messages.ToArray())
        a.Close()
    End Sub

    ' D2: 修改焦点计划; 载重为 0 时不改
    <Fact>
    Public Sub EditPlanSavesChangesButRefusesZeroWeight()
        Plan("PZ7", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Dim a As New Attemper
        a.Show()
        ' The plan grid is loaded so PZ7 becomes the focused plan that the Edit button opens.
        a.LoadAll2.PerformClick()
        OnOpen(Of SelectPlan)(Sub(p)
                                  Assert.Equal("PZ7|A1|张三", p.t_PlanNO.Text & "|" & p.be_MotorNO.Text & "|" & p.be_driver.Text)
                                  ' A zero weight is refused with a message and the dialog stays
                                  ' usable. The second save with 8 then succeeds.
                                  p.t_loadwt.Text = "0"
                                  p.B_Save.PerformClick()
                                  p.t_loadwt.Text = "8"
                                  p.be_Retinue.Text = "李四"
                                  p.B_Save.PerformClick()
                              End Sub)
        a.Edit.PerformClick()
        Dim r As DataRow = TestDb.Query("select * from Attemper").Rows(0)
        ' PlanTime keeps the inserted value because the edit never touches it. editMan takes the
        ' logged-in display name.
        Assert.Equal("8|李四|系统管理员|2024-05-10 08:00:00", Row(r("loadWt"), r("Retinue"), r("editMan"), r("PlanTime")))
        Assert.Equal(New String() {"请输入承载重量！", "修改成功！"}, Dialogs.Messages.ToArray())
        a.Close()
    End Sub

    ' D3: 按条件挑出待配货物, 配到焦点计划上; 没有计划时提示; 装载量条
    <Fact>
    Public Sub AssignFilteredCargoToFocusedPlan()
        ' DD1 is taken on 05-02 to Hangzhou for KH1. DD2 misses both the date range and the
        ' destination filter used below.
        Order("DD1", "Hangzhou", "Nanjing", "2024-05-02 08:00:00", "KH1", "Park Rd 5", "wood", "2", "500", "3", "beam", "1", "300", "1")
        Order("DD2", "Nanjing", "Hangzhou", "2024-05-04 08:00:00", "KH2", "Lake Rd 7", "glass", "5", "300", "2")
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Dim a As New Attemper
        a.Show()
        OnOpen(Of SelectCargo)(Sub(s)
                                   s.t_takedate1.Text = "2024-05-01"
                                   s.t_takedate2.Text = "2024-05-02"
                                   s.BE_Des.Text = "Hangzhou"
                                   ' Consignor text is written as code/name, matching the name
                                   ' that Order builds as code plus 公司.
                                   s.BE_consignor.Text = "KH1/KH1公司"
                                   s.Confirm.PerformClick()
                               End Sub)
        a.Select1.PerformClick()
        Assert.Equal("wood,beam", Cells(a.GV1, "cargoName"))
        a.GV1.SelectAll()
        ' No plan has been loaded into the plan grid yet, so this click only shows the "choose a
        ' plan" message and assigns nothing.
        a.AddAtt.PerformClick()
        Assert.Equal("", Planned("PZ1"))
        a.LoadAll2.PerformClick()
        ' The queued Yes answers the confirmation. That prompt takes Messages(1), which is why the
        ' success message sits at index 2.
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        a.AddAtt.PerformClick()
        Assert.Equal("wood,beam", Planned("PZ1"))
        Assert.Equal(0, a.GV1.RowCount)
        ' The plan's totals are 2 cargo rows, 2+1=3 pieces, 500+300=800 weight and 3+1=4 volume.
        Assert.Equal("2|3|800|4", String.Join("|", a.Txt_Sum2.Text, a.Txt_Num2.Text, a.Txt_Weight2.Text, a.Txt_Vol2.Text))
        ' 条的值: 已配重量 / (载重 * 10), 体积同样
        Assert.Equal(8D, CDec(a.Pro1.EditValue))
        Assert.Equal(0.01D, CDec(a.Pro2.EditValue))
        Assert.Equal("请选择配载计划进行配载!", Dialogs.Messages(0))
        Assert.Equal("配载成功!", Dialogs.Messages(2))
        a.Close()
    End Sub

    ' D4: 从计划上取下货物, 它回到待配列表
    <Fact>
    Public Sub TakeCargoOffPlan()
        Order("DD1", "Hangzhou", "Nanjing", "2024-05-02 08:00:00", "KH1", "Park Rd 5", "wood", "2", "500", "3", "beam", "1", "300", "1")
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        ' Both cargo rows are put on PZ1 directly in the database, so the test starts with a
        ' loaded plan.
        TestDb.Exec("update OrderCargo set planno='PZ1'")
        Dim a As New Attemper
        a.Show()
        a.LoadAll1.PerformClick()
        a.LoadAll2.PerformClick()
        Assert.Equal("wood,beam", Cells(a.GV3, "品名"))
        a.GV3.ClearSelection()
        ' Only grid row 1, beam, is selected, so only beam is taken off.
        a.GV3.SelectRow(1)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        a.SubAtt.PerformClick()
        Assert.Equal("wood", Planned("PZ1"))
        Assert.Equal("beam", Cells(a.GV1, "cargoName"))
        Assert.Equal("wood", Cells(a.GV3, "品名"))
        Assert.Equal("取消配载成功!", Dialogs.Messages.Last())
        a.Close()
    End Sub

    ' D5: 查询计划 (状态文字来自 iif) 并双击打开, 带货物与跟踪页, 查看订单
    <Fact>
    Public Sub SearchPlansAndOpenOne()
        Order("DD1", "Hangzhou", "Nanjing", "2024-05-02 08:00:00", "KH1", "Park Rd 5", "wood", "2", "500", "3")
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Plan("PZ2", "B2", "李四", "5", "20", "Nanjing", "Hangzhou", "2024-05-12 08:00:00")
        TestDb.Exec("update OrderCargo set planno='PZ1'")
        ' The trace is inserted through the data class so that the detail form's tracking tab has
        ' one row to show.
        Call New TalvaRix.PlanTrackDB().Insert("PZ1", "on road", "toll gate", "2024-05-10 12:00:00", "", "admin")
        Dim l As New AttemperList
        l.Show()
        l.b_search.PerformClick()
        Assert.Equal("PZ1,PZ2", Cells(l.GV, "配载单号"))
        ' Both plans still have the inserted state, which the list shows as 待配载.
        Assert.Equal("待配载,待配载", Cells(l.GV, "配载状态"))
        l.GV.FocusedRowHandle = 0
        Dim orderId As String = ""
        ' This is registered before the double-click handler at the end opens AttemperInfo
        ' modally. The nested OnOpen catches FormOrderInfo opened by the order button, and the
        ' closure carries its id out.
        OnOpen(Of AttemperInfo)(Sub(i)
                                    Assert.Equal("PZ1|张三|待配载", i.t_planNo.Text & "|" & i.t_driver.Text & "|" & i.t_state.Text)
                                    Assert.Equal("wood", Cells(i.GV1, "品名"))
                                    Assert.Equal("on road", Cells(i.GV2, "跟踪状态"))
                                    OnOpen(Of FormOrderInfo)(Sub(o) orderId = o.l_id.Text)
                                    i.b_searchorder.PerformClick()
                                End Sub)
        Handler(l, "GV_DoubleClick")
        Assert.Equal(TestDb.Query("select id from OrderInfo where orderno='DD1'").Rows(0)(0).ToString(), orderId)
        ' An empty list also proves that no assertion inside the dialogs failed, since OnOpen
        ' turns such failures into messages.
        Assert.Empty(Dialogs.Messages)
        l.Close()
    End Sub

    ' D5 规则: 每个条件与日期段都只留下相符的计划
    <Fact>
    Public Sub PlanSearchHonoursEveryCriterion()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Plan("PZ2", "B2", "李四", "5", "20", "Nanjing", "Hangzhou", "2024-05-12 08:00:00")
        Plan("QZ3", "A1", "李四", "5", "20", "Nanjing", "Beijing", "2024-05-14 08:00:00")
        ' The states end up as PZ1 at the inserted state, PZ2 = 1 with a start time, and QZ3 = 2
        ' with start and finish times.
        TestDb.Exec("update Attemper set state=1, starttime='2024-05-12 09:00:00' where planno='PZ2'")
        TestDb.Exec("update Attemper set state=2, starttime='2024-05-14 09:00:00', finishtime='2024-05-15 18:00:00' where planno='QZ3'")
        Dim l As New AttemperList
        l.Show()
        Dim found As Func(Of Action, String) = Function(fill As Action) As String
                        ' Every non-label field is blanked before each fill, so each search runs
                        ' on exactly one criterion.
                        For Each c As Control In l.GroupControl2.Controls
                            If Not TypeOf c Is Label Then c.Text = ""
                        Next
                        fill()
                        l.b_search.PerformClick()
                        Return Cells(l.GV, "配载单号")
                    End Function
        ' "PZ" matches PZ1 and PZ2 but not QZ3, so the plan number is matched on part of the text.
        Assert.Equal("PZ1,PZ2", found(Sub() l.t_planNo.Text = "PZ"))
        Assert.Equal("PZ1,QZ3", found(Sub() l.t_motoNo.Text = "A1"))
        Assert.Equal("PZ2,QZ3", found(Sub() l.t_drivername.Text = "李四"))
        Assert.Equal("PZ2,QZ3", found(Sub() l.t_des.Text = "Nanjing"))
        Assert.Equal("QZ3", found(Sub() l.t_dep.Text = "Beijing"))
        ' PZ2 at 08:00 on 05-12 is found, so the upper date bound covers that whole day.
        Assert.Equal("PZ1,PZ2", found(Sub()
                                          l.t_plantime1.Text = "2024-05-10"
                                          l.t_plantime2.Text = "2024-05-12"
                                      End Sub))
        Assert.Equal("PZ2", found(Sub()
                                      l.t_starttime1.Text = "2024-05-11"
                                      l.t_starttime2.Text = "2024-05-13"
                                  End Sub))
        ' A one-day range from 05-15 to 05-15 still finds a finish at 18:00 the same day.
        Assert.Equal("QZ3", found(Sub()
                                      l.t_finishtime1.Text = "2024-05-15"
                                      l.t_finishtime2.Text = "2024-05-15"
                                  End Sub))
        Assert.Equal("PZ2", found(Sub() l.t_state.Text = "已发车"))
        ' The filter uses 已到达 for state 2, while the grid shows the same plan as 已送达.
        Assert.Equal("QZ3", found(Sub() l.t_state.Text = "已到达"))
        Assert.Equal("已送达", Cells(l.GV, "配载状态"))
        Assert.Empty(Dialogs.Messages)
        l.Close()
    End Sub

    ' D6: 删除所选计划 (先答否不删, 再答是)
    <Fact>
    Public Sub DeleteSelectedPlansAfterConfirm()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Plan("PZ2", "B2", "李四", "5", "20", "Nanjing", "Hangzhou", "2024-05-12 08:00:00")
        Dim l As New AttemperList
        l.Show()
        l.b_search.PerformClick()
        l.GV.ClearSelection()
        ' Row 1 is PZ2. The first delete has no answer queued, so the prompt is refused and both
        ' rows stay.
        l.GV.SelectRow(1)
        l.b_delete.PerformClick()
        Assert.Equal(2, l.GV.RowCount)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        l.b_delete.PerformClick()
        Assert.Equal("PZ1", Cells(l.GV, "配载单号"))
        ' Deleting only sets isdel and editman on the row, so the search at the next step must
        ' keep filtering it out.
        Assert.Equal("1|系统管理员", Row(TestDb.Query("select isdel, editman from Attemper where planno='PZ2'").Rows(0).ItemArray))
        l.b_search.PerformClick()
        Assert.Equal("PZ1", Cells(l.GV, "配载单号"))
        Assert.Equal(New String() {"是否确定删除！", "是否确定删除！", "删除成功！"}, Dialogs.Messages.ToArray())
        l.Close()
    End Sub

    ' D7, D8: 发车与到达改变计划状态, 已用过的按钮随之停用
    <Fact>
    Public Sub DepartureThenArrivalMoveTheState()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Dim i As New AttemperInfo
        ' The id is set before Show, so the detail form opens on PZ1.
        i.l_id.Text = PlanId("PZ1")
        i.Show()
        ' FormStart is opened by the b_Start click. Its date and time fields together become
        ' starttime.
        OnOpen(Of FormStart)(Sub(s)
                                 s.t_startdate.Text = "2024-05-10"
                                 s.t_starttime.Text = "08:30:00"
                                 s.Confirm.PerformClick()
                             End Sub)
        i.b_Start.PerformClick()
        Assert.Equal("1|2024-05-10 08:30:00", Row(TestDb.Query("select state, starttime from Attemper").Rows(0).ItemArray))
        Assert.Equal("已发车", i.t_state.Text)
        Assert.False(i.b_Start.Enabled)
        ' FormFinish writes the state, finish time, mileage and oil. After that the detail form
        ' shows 已送达 and disables the finish button.
        OnOpen(Of FormFinish)(Sub(f)
                                  f.t_finishdate.Text = "2024-05-11"
                                  f.t_finishtime.Text = "16:45:00"
                                  f.t_MLG.Text = "285.5"
                                  f.t_OIL.Text = "40.2"
                                  f.Confirm.PerformClick()
                              End Sub)
        i.b_finish.PerformClick()
        Assert.Equal("2|2024-05-11 16:45:00|285.5|40.2", Row(TestDb.Query("select state, finishtime, mlg, oil from Attemper").Rows(0).ItemArray))
        Assert.Equal("已送达|285.5", i.t_state.Text & "|" & i.t_mlg.Text)
        Assert.False(i.b_finish.Enabled)
        Assert.Equal(New String() {"发车操作成功!", "到达操作成功!"}, Dialogs.Messages.ToArray())
        i.Close()
    End Sub

    ' D8 规则: 空的到达日期、里程、油耗取今天与 0; 已到达的计划不再出现在配载计划里
    <Fact>
    Public Sub BlankArrivalDefaultsAndArrivedPlanLeavesLoading()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Plan("PZ2", "B2", "李四", "5", "20", "Nanjing", "Hangzhou", "2024-05-12 08:00:00")
        ' FormFinish is driven on its own with only the plan id. Every field is left blank to
        ' exercise the defaults.
        Dim f As New FormFinish
        f.l_id.Text = PlanId("PZ1")
        f.Show()
        f.Confirm.PerformClick()
        Dim r As DataRow = TestDb.Query("select state, finishtime, mlg, oil from Attemper where planno='PZ1'").Rows(0)
        ' The default finish time is today at midnight, built from Now on the test machine.
        Assert.Equal("2|" & Now.ToString("yyyy-MM-dd") & " 00:00:00|0|0", Row(r.ItemArray))
        Dim a As New Attemper
        a.Show()
        ' Arrived PZ1 is left out of the loading plan list, so only PZ2 remains.
        a.LoadAll2.PerformClick()
        Assert.Equal("PZ2", Cells(a.GV2, "PlanNO"))
        a.Close()
    End Sub

    ' D9: 从计划详细与计划列表各加一条跟踪
    <Fact>
    Public Sub AddTracesFromPlanAndFromList()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Plan("PZ2", "B2", "李四", "5", "20", "Nanjing", "Hangzhou", "2024-05-12 08:00:00")
        ' One filler is shared by both paths, so the only difference between the two traces is
        ' their state text.
        Dim fill As Action(Of FormTrackInfo, String) = Sub(t As FormTrackInfo, state As String)
                       t.t_tracestate.Text = state
                       t.t_tracedes.Text = "toll gate"
                       t.t_tracedate.Text = "2024-05-10"
                       t.t_tracetime.Text = "12:15:00"
                       t.t_mem.Text = "ok"
                       t.b_save.PerformClick()
                   End Sub
        Dim i As New AttemperInfo
        i.l_id.Text = PlanId("PZ1")
        i.Show()
        OnOpen(Of FormTrackInfo)(Sub(t) fill(t, "on road"))
        i.b_addTrack.PerformClick()
        Assert.Equal("on road", Cells(i.GV2, "跟踪状态"))
        i.Close()
        Dim l As New AttemperList
        l.Show()
        l.b_search.PerformClick()
        ' The list is sorted PZ1, PZ2, so row 1 adds the second trace to PZ2.
        l.GV.FocusedRowHandle = 1
        OnOpen(Of FormTrackInfo)(Sub(t) fill(t, "loading"))
        l.b_track.PerformClick()
        Dim rows As DataTable = TestDb.Query("select planno, state, info, tracktime, mem, inptuser from PlanTrackInfo order by id")
        ' inptuser stores the display name. The trace time combines the date and time fields.
        Assert.Equal("PZ1|on road|toll gate|2024-05-10 12:15:00|ok|系统管理员", Row(rows.Rows(0).ItemArray))
        Assert.Equal("PZ2|loading", rows.Rows(1)(0) & "|" & rows.Rows(1)(1))
        Assert.Empty(Dialogs.Messages)
        l.Close()
    End Sub

    ' D10: 计划详细里查看 (只读) 与删除跟踪; 跟踪管理里删除
    <Fact>
    Public Sub ViewAndDeletePlanTraces()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Dim tr As New TalvaRix.PlanTrackDB
        ' The fresh database gives these three traces ids 1, 2 and 3, which the id=2 check at the
        ' end relies on.
        tr.Insert("PZ1", "on road", "toll gate", "2024-05-10 12:15:00", "ok", "admin")
        tr.Insert("PZ1", "arrived", "unloading", "2024-05-11 16:40:00", "", "admin")
        tr.Insert("PZ1", "signed", "done", "2024-05-11 17:00:00", "", "admin")
        Dim i As New AttemperInfo
        i.l_id.Text = PlanId("PZ1")
        i.Show()
        i.GV2.FocusedRowHandle = 0
        Dim seen As String = ""
        ' The values are captured instead of asserted inside the dialog. A disabled save shows the
        ' view is read-only.
        OnOpen(Of FormTrackInfo)(Sub(t) seen = String.Join("|", t.l_Planno.Text, t.t_tracestate.Text, t.t_tracedes.Text, t.t_tracedate.Text, t.t_tracetime.Text, t.b_save.Enabled))
        i.b_Edit.PerformClick()
        ' The date field displays in the current culture's short date form, so the expected text
        ' is built the same way.
        Assert.Equal("PZ1|on road|toll gate|" & New Date(2024, 5, 10).ToShortDateString() & "|12:15:00|False", seen)
        i.GV2.ClearSelection()
        ' Row 1 is the arrived trace, so deleting it leaves on road and signed.
        i.GV2.SelectRow(1)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        i.b_subTrack.PerformClick()
        Assert.Equal("on road,signed", Cells(i.GV2, "跟踪状态"))
        i.Close()
        Dim m As New FormAttemperTraceAdm
        m.Show()
        m.b_search.PerformClick()
        m.GV.ClearSelection()
        ' Row 0 here is the signed trace, as the resulting isdel pattern 0,1,1 shows. So this grid
        ' orders traces differently from the detail grid.
        m.GV.SelectRow(0)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        m.b_delete.PerformClick()
        Assert.Equal("on road", Cells(m.GV, "跟踪状态"))
        Assert.Equal("0,1,1", Joined("select isdel from PlanTrackInfo order by id"))
        ' The detail form's delete records who deleted the trace in updtuser.
        Assert.Equal("系统管理员", TestDb.Query("select updtuser from PlanTrackInfo where id=2").Rows(0)(0))
        m.Close()
    End Sub

    ' D11: 按计划条件查跟踪, 查看配载信息; 计划已删时提示
    <Fact>
    Public Sub SearchTracesAcrossPlansAndOpenPlan()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        Plan("PZ2", "B2", "李四", "5", "20", "Nanjing", "Hangzhou", "2024-05-12 08:00:00")
        ' PZ1 is marked arrived with a finish on 05-11, so the finish-date range below picks only
        ' it.
        TestDb.Exec("update Attemper set state=2, finishtime='2024-05-11 16:45:00' where planno='PZ1'")
        Dim tr As New TalvaRix.PlanTrackDB
        tr.Insert("PZ1", "on road", "toll gate", "2024-05-10 12:15:00", "", "admin")
        tr.Insert("PZ2", "loading", "depot", "2024-05-12 09:00:00", "", "admin")
        Dim m As New FormAttemperTraceAdm
        m.Show()
        m.t_finishtime1.Text = "2024-05-11"
        m.t_finishtime2.Text = "2024-05-11"
        m.b_search.PerformClick()
        Assert.Equal("PZ1", Cells(m.GV, "配载单号"))
        ' Clearing removes the finish-date range. Without it, PZ2, which has no finish time, could
        ' never match.
        m.b_clear.PerformClick()
        m.t_drivername.Text = "李四"
        m.t_state.Text = "待配载"
        m.b_search.PerformClick()
        Assert.Equal("PZ2", Cells(m.GV, "配载单号"))
        Dim opened As String = ""
        OnOpen(Of AttemperInfo)(Sub(i) opened = i.t_planNo.Text & "|" & i.t_motoNo.Text)
        m.b_vieworderinfo.PerformClick()
        Assert.Equal("PZ2|B2", opened)
        ' PZ2 stays focused in the grid, but once it is soft-deleted the view button reports that
        ' the plan no longer exists.
        TestDb.Exec("update Attemper set isdel=1 where planno='PZ2'")
        m.b_vieworderinfo.PerformClick()
        Assert.Equal(New String() {"配载信息不存在！"}, Dialogs.Messages.ToArray())
        m.Close()
    End Sub

    ' D3 规则: 选货条件各自起作用 (订单号、品名、目的地、收货客户、地址片段、送货日期)
    <Fact>
    Public Sub CargoFilterHonoursEachCriterion()
        Order("DD1", "Hangzhou", "Nanjing", "2024-05-02 08:00:00", "KH1", "Park Rd 5", "wood", "2", "500", "3")
        Order("DD2", "Nanjing", "Hangzhou", "2024-05-04 08:00:00", "KH2", "Lake Rd 7", "glass", "5", "300", "2")
        Dim a As New Attemper
        a.Show()
        ' Each call registers OnOpen before Select1 reopens SelectCargo. It then returns the order
        ' numbers shown in the cargo grid after that filter.
        Dim found As Func(Of Action(Of SelectCargo), String) = Function(fill As Action(Of SelectCargo)) As String
                        OnOpen(Of SelectCargo)(Sub(s)
                                                   fill(s)
                                                   s.Confirm.PerformClick()
                                               End Sub)
                        a.Select1.PerformClick()
                        Return Cells(a.GV1, "orderNO")
                    End Function
        Assert.Equal("DD2", found(Sub(s) s.t_OrderNo.Text = "DD2"))
        Assert.Equal("DD1", found(Sub(s) s.t_CargoName.Text = "wood"))
        ' Departure Hangzhou matches only DD2, whose fifth Order argument is Hangzhou.
        Assert.Equal("DD2", found(Sub(s) s.BE_Dep.Text = "Hangzhou"))
        ' Order gives every order the same consignee, KH9, so this filter keeps both.
        Assert.Equal("DD1,DD2", found(Sub(s) s.BE_consignee.Text = "KH9/KH9公司"))
        Assert.Equal("DD2", found(Sub(s) s.t_Address1.Text = "Lake"))
        ' Every order gets "Far Rd" as its second address, so "Far" keeps both, while "Lake" above
        ' hits only DD2's first address.
        Assert.Equal("DD1,DD2", found(Sub(s) s.t_Address2.Text = "Far"))
        ' Order passes the take date into both date parameters. So 05-01 to 05-03 includes DD1
        ' (05-02) but not DD2 (05-04).
        Assert.Equal("DD1", found(Sub(s)
                                      s.t_senddate1.Text = "2024-05-01"
                                      s.t_senddate2.Text = "2024-05-03"
                                  End Sub))
        ' 退出选货窗口: 上次的条件不变
        OnOpen(Of SelectCargo)(Sub(s) s.Quit.PerformClick())
        ' Quitting does not replace the criteria, so the date filter from the last Confirm still
        ' shows only DD1.
        a.Select1.PerformClick()
        Assert.Equal("DD1", Cells(a.GV1, "orderNO"))
        Assert.Empty(Dialogs.Messages)
        a.Close()
    End Sub

    ' 计划详细按状态停用按钮, 也按权限停用
    <Fact>
    Public Sub PlanButtonsFollowStateAndRights()
        Plan("PZ1", "A1", "张三", "10", "40", "Hangzhou", "Nanjing", "2024-05-10 08:00:00")
        ' Only the trace right is withdrawn. UserDT is reloaded because the forms read rights from
        ' it, not from the database.
        TestDb.Exec("update userinfo set AttemperTrace=0 where code='admin'")
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
        Dim i As New AttemperInfo
        i.l_id.Text = PlanId("PZ1")
        i.Show()
        ' A plan at its inserted state keeps start and finish enabled. Both trace buttons follow
        ' the withdrawn right.
        Assert.Equal("True|True|False|False", String.Join("|", i.b_Start.Enabled, i.b_finish.Enabled, i.b_addTrack.Enabled, i.b_subTrack.Enabled))
        i.Close()
        Dim l As New AttemperList
        l.Show()
        ' The list's track button follows the same right, while delete is not affected by it.
        Assert.False(l.b_track.Enabled)
        Assert.True(l.b_delete.Enabled)
        l.Close()
    End Sub
End Class
