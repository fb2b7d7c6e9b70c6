Imports System.Reflection
Imports IxteTo

' 基础资料 (B1-B11, B14): 列表窗体打开, 新增/修改对话框在其模态循环里由 Ui.OnShown 填写并点击
<Collection("ui")>
Public Class BaseDataTests
    Implements IDisposable

    ''' <summary>
    ''' Each test opens a base-data list form, drives its add or edit dialog, then checks the stored
    ''' rows with SQL and the list's grid row count. The dialogs are modal, so the dialog's actions
    ''' are first registered with Ui.OnShown and then the list button that opens it is clicked. A
    ''' timer runs those actions inside the dialog's own modal loop, and the click returns only once
    ''' the dialog has closed. Answers to prompts must be queued in Dialogs.Answers in the order the
    ''' prompts appear. Dispose closes every form, because a form left open would be found by
    ''' OnShown in the next test. The Ui module supplies helpers that reach the forms' non-public
    ''' controls and protected handlers through reflection.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        ' Logging in also empties the shared list caches, which would otherwise still hold rows
        ' from the previous database.
        Ui.LoginAdmin()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
    End Sub

    ' 列表对话框: 填两条 (第一次"继续使用窗口", 第二次不继续), 再退出; 先点一次空保存
    Private Sub AddTwo(Of T As Form)(ByVal list As Form, ByVal fill As Action(Of T, Integer))
        ' Answers are dequeued in order, so OK stands ahead of the Yes and No for the two continue
        ' questions.
        Dialogs.Answers.Enqueue(DialogResult.OK)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        Dialogs.Answers.Enqueue(DialogResult.No)
        ' Registered before b_add, because the click blocks in the dialog's modal loop until the
        ' dialog closes.
        Ui.OnShown(Of T)(Sub(f)
                             ' The first save is made with nothing filled in, so each test finds
                             ' that form's validation message at Messages(0).
                             Ui.Click(f, "b_save")
                             fill(f, 1) : Ui.Click(f, "b_save")
                             fill(f, 2) : Ui.Click(f, "b_save")
                             ' If b_exit does not close the dialog, OnShown closes it afterwards
                             ' anyway.
                             Ui.Click(f, "b_exit")
                         End Sub)
        Ui.Click(list, "b_add")
    End Sub

    <Fact>
    Public Sub B1_CitiesAddedTypedAndListed()
        Dim l As New FormAreaList : l.Show()
        AddTwo(Of FormAreaInfo)(l, Sub(f, i)
                                      f.t_name.Text = "City" & i : f.t_mnemonic.Text = "c" & i
                                      f.s_type.Text = If(i = 1, "国内货运", "国际货运")
                                  End Sub)
        Assert.Equal("请输入名称！", Dialogs.Messages(0))
        ' The two type choices are stored as 0 and 1.
        Assert.Equal("City1 0|City2 1", Ui.Rows("select cityname||' '||type from CityInfo order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    <Fact>
    Public Sub B2_MileageTakesCitiesFromThePicker()
        TestDb.Exec("insert into CityInfo (cityname,type) values ('Shanghai',0)")
        TestDb.Exec("insert into CityInfo (cityname,type) values ('Wuhan',0)")
        Dim l As New FormMlgList : l.Show()
        AddTwo(Of FormMlgInfo)(l, Sub(f, i)
                                     ' The first entry picks rows 0 and 1 (Shanghai to Wuhan) and
                                     ' the second picks rows 1 and 0 (Wuhan to Shanghai), with
                                     ' distances 801 and 802.
                                     Ui.Pick(Of FormAreaList)(f.BE_Dep, i - 1)
                                     Ui.Pick(Of FormAreaList)(f.BE_Des, 2 - i)
                                     f.t_distance.Text = (800 + i).ToString()
                                 End Sub)
        Assert.Equal("请输入起始地！", Dialogs.Messages(0))
        Assert.Equal("Shanghai Wuhan 801.0|Wuhan Shanghai 802.0", Ui.Rows("select start||' '||arrive||' '||mlg from MlgInfo order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    <Fact>
    Public Sub B3_OperationTypes()
        Dim l As New FormOpTypeList : l.Show()
        AddTwo(Of FormOpTypeInfo)(l, Sub(f, i)
            f.t_name.Text = "Op" & i
            f.t_mem.Text = "m" & i
        End Sub)
        Assert.Equal("请输入属性名称！", Dialogs.Messages(0))
        Assert.Equal("Op1 m1|Op2 m2", Ui.Rows("select optype||' '||mem from OpType order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    ' 继续使用窗口后取下一个编号 (FY2), 否则第二条因编号为空保存不了
    <Fact>
    Public Sub B4_FeeTypesNumberedFromCodeAdm()
        Dim l As New FormFeeTypeList : l.Show()
        AddTwo(Of FormFeeTypeInfo)(l, Sub(f, i) f.t_name.Text = "Fee" & i)
        Assert.Equal("请输入费用名称！", Dialogs.Messages(0))
        ' Nothing types a number: FY1 and FY2 come from the form itself.
        Assert.Equal("FY1 Fee1|FY2 Fee2", Ui.Rows("select feetypeno||' '||feetypename from feeType order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    <Fact>
    Public Sub B5_VehicleTypesKeepWeightAndVolumeApart()
        Dim l As New FormMotoTypeList : l.Show()
        AddTwo(Of FormMotoTypeInfo)(l, Sub(f, i)
                                          f.t_motoName.Text = "T" & i : f.t_loadWt.Text = (5 * i).ToString()
                                          f.t_loadVol.Text = If(i = 1, "0", "30")
                                      End Sub)
        ' 体积 0 也被拒: 第二条的体积为 30, 第一条在 "请输入承载体积！" 处停下
        Assert.Equal(New String() {"请输入名称！", "请输入承载体积！"}, Dialogs.Messages.GetRange(0, 2).ToArray())
        ' Only the second vehicle type is stored, with weight 5 × 2 = 10.
        Assert.Equal("T2 10.0 30.0", Ui.Rows("select motoname||' '||loadwt||' '||loadvol from MotoType"))
    End Sub

    <Fact>
    Public Sub B6_VehiclesTakeDriverAndTypeFromPickers()
        TestDb.Exec("insert into MotoType (motoname,loadwt,loadvol) values ('Truck',10,40)")
        Dim l As New FormMotoList : l.Show()
        AddTwo(Of FormMotoInfo)(l, Sub(f, i)
                                      f.t_motoNo.Text = "A-" & i : f.t_motoName.Text = "V" & i
                                      ' Both pickers take row 0; the driver column stores the
                                      ' picked user's name, not the user's code.
                                      Ui.Pick(Of FormUserList)(f.BE_driver, 0)
                                      Ui.Pick(Of FormMotoTypeList)(f.BE_motoType, 0)
                                      f.t_loadWt.Text = "9" : f.t_loadVol.Text = "33"
                                  End Sub)
        Assert.Equal("请输入车牌号！", Dialogs.Messages(0))
        Assert.Equal("A-1 Truck 系统管理员|A-2 Truck 系统管理员", Ui.Rows("select motono||' '||mototype||' '||driver from MotoInfo order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    <Fact>
    Public Sub B7_CargoAttributes()
        Dim l As New FormCargoTypeList : l.Show()
        AddTwo(Of FormCargoTypeInfo)(l, Sub(f, i) f.t_name.Text = "Cargo" & i)
        Assert.Equal("请输入属性名称！", Dialogs.Messages(0))
        Assert.Equal("Cargo1|Cargo2", Ui.Rows("select cargotype from CargoType order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    <Fact>
    Public Sub B8_Packages()
        Dim l As New FormPackageList : l.Show()
        AddTwo(Of FormPackageInfo)(l, Sub(f, i)
                                         f.t_package.Text = "Box" & i : f.t_length.Text = "0.5" : f.t_width.Text = "0.4"
                                         f.t_height.Text = "0.3" : f.t_vol.Text = "0.06"
                                     End Sub)
        Assert.Equal("请输入包装方式！", Dialogs.Messages(0))
        Assert.Equal("Box1 0.06|Box2 0.06", Ui.Rows("select package||' '||vol from PackageInfo order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    <Fact>
    Public Sub B9_ClientsNumberedFromCodeAdm()
        Dim l As New FormClientList : l.Show()
        AddTwo(Of FormClientInfo)(l, Sub(f, i)
                                        f.t_company.Text = "Co" & i : f.s_type.Text = "代理公司" : f.t_man.Text = "Li"
                                    End Sub)
        Assert.Equal("请输入公司名称！", Dialogs.Messages(0))
        ' The client codes KH1 and KH2 are assigned on save, not typed.
        Assert.Equal("KH1 Co1 代理公司|KH2 Co2 代理公司", Ui.Rows("select code||' '||company||' '||type from ClientInfo order by id"))
        Assert.Equal(2, l.GV.RowCount)
    End Sub

    <Fact>
    Public Sub B10_DepartmentsAddEditSearchDelete()
        Dim l As New FormDepartList : l.Show()
        AddTwo(Of FormDepartInfo)(l, Sub(f, i)
            f.t_depart.Text = "Dep" & i
            f.t_man.Text = "Boss" & i
        End Sub)
        Assert.Equal("请输入部门名称！", Dialogs.Messages(0))
        ' BM1 already exists in the fresh database, so the new departments become BM2 and BM3.
        Assert.Equal("BM1 管理部|BM2 Dep1|BM3 Dep2", Ui.Rows("select code||' '||depart from DepartInfo order by id"))
        ' 修改 (双击), 查询, 删除
        l.GV.FocusedRowHandle = 2
        ' Row 2 (Dep2) is focused, and the double-click on the grid opens it for editing.
        Ui.OnShown(Of FormDepartInfo)(Sub(f)
            f.t_depart.Text = "Dep2b"
            Ui.Click(f, "b_save")
            Ui.Click(f, "b_exit")
        End Sub)
        Ui.DoubleClick(l.Grid)
        ' A search on department name with "Dep" leaves the two added departments.
        l.s_type.Text = "部门名称" : l.t_select.Text = "Dep"
        Ui.Click(l, "b_select")
        Assert.Equal(2, l.GV.RowCount)
        ' Row 1 of the filtered list is Dep2b; deleting it sets isdel to 1 and keeps the row in
        ' the table.
        l.GV.ClearSelection() : l.GV.SelectRow(1)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        Ui.Click(l, "b_delete")
        Assert.Equal(1, l.GV.RowCount)
        Assert.Equal("BM2 0 Dep1|BM3 1 Dep2b", Ui.Rows("select code||' '||isdel||' '||depart from DepartInfo where id>1 order by id"))
        Assert.Equal("删除成功！", Dialogs.Messages.Last())
    End Sub

    <Fact>
    Public Sub B11_DutiesThroughFormDutyInfo()
        Dim l As New FormDutyList : l.Show()
        ' A field is chosen but no search text given, so only the prompt appears; it is then
        ' cleared so AddTwo's message lands at index 0.
        l.s_type.Text = "职务名称" : Ui.Click(l, "b_select")
        Assert.Equal("请输入查询内容！", Dialogs.Messages(0))
        Dialogs.Messages.Clear()
        AddTwo(Of FormDutyInfo)(l, Sub(f, i)
            f.t_name.Text = "Duty" & i
            f.t_mem.Text = "m" & i
        End Sub)
        Assert.Equal("请输入职务名称！", Dialogs.Messages(0))
        ' The fresh database already holds one duty before the two added ones.
        Assert.Equal("管理员|Duty1|Duty2", Ui.Rows("select duty from DutyInfo order by id"))
        l.GV.FocusedRowHandle = 1
        Ui.OnShown(Of FormDutyInfo)(Sub(f)
            f.t_name.Text = "Duty1b"
            Ui.Click(f, "b_save")
        End Sub)
        ' No b_exit here: OnShown closes the dialog once the save has run.
        Ui.Click(l, "b_edit")
        Assert.Equal("Duty1b", l.GV.GetRowCellValue(1, "duty"))
    End Sub

    <Fact>
    Public Sub B14_MailSendersAddEditDelete()
        Dim l As New FormMailList : l.Show()
        ' Each address is added through its own dialog; the second one leaves the user name and
        ' password blank, which shows as two spaces in the joined row below.
        Ui.OnShown(Of FormMailInfo)(Sub(f)
            f.t1.Text = "a@x.test"
            f.t2.Text = "a"
            f.t3.Text = "p"
            f.t4.Text = "smtp1"
            Ui.Click(f, "b_save")
        End Sub)
        Ui.Click(l, "b_add")
        Ui.OnShown(Of FormMailInfo)(Sub(f)
            f.t1.Text = "b@x.test"
            f.t4.Text = "smtp2"
            Ui.Click(f, "b_save")
        End Sub)
        Ui.Click(l, "b_add")
        l.GV.FocusedRowHandle = 0
        Ui.OnShown(Of FormMailInfo)(Sub(f)
            ' The password holds a single quote, and the check below expects it to be stored
            ' unchanged.
            f.t3.Text = "it's"
            f.t4.Text = "smtp9"
            Ui.Click(f, "b_save")
        End Sub)
        Ui.Click(l, "b_edit")
        l.GV.ClearSelection() : l.GV.SelectRow(1)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        Ui.Click(l, "b_delete")
        Assert.Equal("a@x.test a it's smtp9 0|b@x.test   smtp2 1", Ui.Rows("select email||' '||username||' '||pwd||' '||mailserver||' '||isdel from mailset order by id"))
        Assert.Equal(1, l.GV.RowCount)
    End Sub

    ' 缓存的列表 (城市/里程/客户/车辆) 在新增、修改、删除后重新取数, 行随之变化
    <Fact>
    Public Sub CachedListsFollowEditAndDelete()
        TestDb.Exec("insert into CityInfo (cityname,mnemonic,type) values ('Aa','aa',0)")
        TestDb.Exec("insert into CityInfo (cityname,mnemonic,type) values ('Bb','bb',1)")
        Dim l As New FormAreaList : l.Show()
        l.GV.FocusedRowHandle = 1
        Ui.OnShown(Of FormAreaInfo)(Sub(f)
            f.t_name.Text = "Bc"
            Ui.Click(f, "b_save")
            Ui.Click(f, "b_exit")
        End Sub)
        ' Row 1 (Bb) is renamed Bc; the grid showing the new name means the list reloaded after
        ' the save.
        Ui.Click(l, "b_edit")
        Assert.Equal("Bc", l.GV.GetRowCellValue(1, "cityName"))
        ' Deleting Aa marks it deleted and drops it from the grid, leaving one row.
        l.GV.ClearSelection() : l.GV.SelectRow(0)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        Ui.Click(l, "b_delete")
        Assert.Equal(1, l.GV.RowCount)
        Assert.Equal("1 Aa|0 Bc", Ui.Rows("select isdel||' '||cityname from CityInfo order by id"))
        ' 拒绝删除: 什么都不变
        l.GV.SelectRow(0)
        ' Answering No leaves both the table and the grid unchanged.
        Dialogs.Answers.Enqueue(DialogResult.No)
        Ui.Click(l, "b_delete")
        Assert.Equal(1, l.GV.RowCount)
        ' 查询后刷新: 共享缓存仍是全部行, 再打开的列表 (也是选择框) 不缺行
        TestDb.Exec("insert into CityInfo (cityname,mnemonic,type) values ('Cc','cc',0)")
        l.s_type.Text = "助记符" : l.t_select.Text = "cc"
        Ui.Click(l, "b_select") : Ui.Click(l, "b_refurbish")
        ' After refreshing, the grid shows Bc and Cc, not just the row found by the search.
        Assert.Equal(2, l.GV.RowCount)
        Dim l2 As New FormAreaList : l2.Show()
        ' A second list opened after that search also shows both rows, so the search did not
        ' narrow the shared cache.
        Assert.Equal(2, l2.GV.RowCount)
        TestDb.Exec("insert into MotoInfo (motono,loadwt) values ('M1',5)")
        TestDb.Exec("insert into MotoInfo (motono,loadwt) values ('M2',8)")
        Dim m As New FormMotoList : m.Show()
        ' The same check for vehicles: a search on load weight 8, then refresh, and a new list
        ' still has both vehicles.
        m.s_type.Text = "承载重量" : m.t_select.Text = "8"
        Ui.Click(m, "b_select") : Ui.Click(m, "b_refurbish")
        Dim m2 As New FormMotoList : m2.Show()
        Assert.Equal(2, m2.GV.RowCount)
    End Sub

    ' 查询: 所选字段前缀匹配; 选了字段却没填内容只提示
    <Fact>
    Public Sub SearchFiltersByTheChosenField()
        TestDb.Exec("insert into ClientInfo (code,company,mnemonic,type) values ('K1','Alpha','al','直接客户')")
        TestDb.Exec("insert into ClientInfo (code,company,mnemonic,type) values ('K2','Beta','be','代理公司')")
        Dim l As New FormClientList : l.Show()
        l.s_type.Text = "客户类型" : l.t_select.Text = "代理公司"
        Ui.Click(l, "b_select")
        Assert.Equal("Beta", l.GV.GetRowCellValue(0, "company"))
        ' The type search returns only the one client whose type matches.
        Assert.Equal(1, l.GV.RowCount)
        l.t_select.Text = ""
        Ui.Click(l, "b_select")
        ' Single also checks that the empty search produced exactly one message.
        Assert.Equal("请输入查询内容！", Dialogs.Messages.Single())
        ' 从菜单打开 (没有调用者): 双击什么也不做
        Ui.DoubleClick(l.Grid)
        Assert.True(l.Visible)
        ' The double-click neither closes the list nor shows a message.
        Assert.Single(Dialogs.Messages)
    End Sub
End Class

' 窗体驱动的小工具
Public Module Ui
    Public Sub LoginAdmin()
        PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
        PublicInfo.UserInfo.UserCode = "admin"
        PublicInfo.UserInfo.UserName = "系统管理员"
        ' 城市/客户/车辆/里程列表的共享缓存属于上一个数据库
        BasicTalbe.S_CityDt = New DataTable : BasicTalbe.S_ClientDt = New DataTable
        BasicTalbe.S_MotoDt = New DataTable : BasicTalbe.S_MlgDt = New DataTable
    End Sub

    ' 在登录窗输入员工号和密码并按 登录
    Public Function Login(ByVal user As String, ByVal pwd As String) As Boolean
        ' Reset first so that a success left from an earlier login cannot hide a failure.
        ZalraLio.Sub_Main.LoginResult = False
        Dim f As New ZalraLio.FormLogin
        f.Show()
        f.t_username.Text = user
        f.t_pwd.Text = pwd
        f.ButtonOk.PerformClick()
        f.Dispose()
        Return ZalraLio.Sub_Main.LoginResult
    End Function

    ' 模态窗体 T 出现后, 在它自己的模态循环里执行 act; act 未关闭的窗体随后关闭
    Public Sub OnShown(Of T As Form)(ByVal act As Action(Of T))
        ' A Windows Forms timer ticks on the UI thread, which keeps pumping messages inside
        ' ShowDialog, so the action runs while the dialog is modal.
        Dim tm As New Timer With {.Interval = 30}
        AddHandler tm.Tick, Sub()
                                ' The most recently opened visible modal form of type T is taken,
                                ' so a list form of the same type that is not modal is ignored.
                                Dim f As T = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                ' Until the form appears the timer keeps polling every 30 ms.
                                If f Is Nothing Then Return
                                ' The timer is stopped before act runs, so act cannot run twice,
                                ' and any OnShown that act registers (as Pick does) starts a timer
                                ' of its own.
                                tm.Stop() : tm.Dispose()
                                Try
                                    act(f)
                                Finally
                                    ' Closing in Finally ends the modal loop, letting the blocked
                                    ' Click return, even if act throws.
                                    If f.Visible Then f.Close()
                                End Try
                            End Sub
        tm.Start()
    End Sub

    ' 测试打开的窗体留到下一个测试会被 OnShown 误认
    Public Sub CloseAll()
        ' ToList takes a copy first, because disposing a form removes it from OpenForms while the
        ' loop is running.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    Public Sub Click(ByVal f As Form, ByVal button As String)
        ' Designer controls are looked up as properties, public or not, by name; an unknown name
        ' leaves GetProperty returning Nothing and the call fails.
        CType(f.GetType().GetProperty(button, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), DevExpress.XtraEditors.SimpleButton).PerformClick()
    End Sub

    Public Sub DoubleClick(ByVal c As Control)
        ' OnDoubleClick is protected, so it is invoked through reflection; this raises the
        ' control's DoubleClick handlers without any mouse input.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ' 按编辑框的 … 按钮打开选择列表, 双击第 row 行
    Public Sub Pick(Of T As Form)(ByVal edit As DevExpress.XtraEditors.ButtonEdit, ByVal row As Integer)
        OnShown(Of T)(Sub(p)
                          ' GV and Grid are found only as non-public instance properties on the
                          ' picker form.
                          Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = p.GetType().GetProperty("GV", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(p)
                          gv.FocusedRowHandle = row
                          DoubleClick(CType(p.GetType().GetProperty("Grid", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(p), Control))
                      End Sub)
        ' OnShown is registered before the button is pressed, because the picker opens modally and
        ' the press returns only after the picker has closed.
        GetType(DevExpress.XtraEditors.ButtonEdit).GetMethod("PressButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(edit, New Object() {0})
    End Sub

    Public Function Rows(ByVal sql As String) As String
        ' Only the first column of each row is used; an empty result gives an empty string.
        Return String.Join("|", TestDb.Query(sql).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Function
End Module
