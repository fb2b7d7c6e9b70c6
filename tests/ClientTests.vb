Imports ZalraLio

' 客户关系管理: 客户信息管理 (FormClientAdm) 与 客户服务管理 (FormCsAdm / FormCsInfo)
<Collection("ui")>
Public Class ClientTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for every test, so this setup runs before each
    ''' one; it loads the admin row into UserDT, and RightsDisableTheButtons edits that row's rights
    ''' and reloads it.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        IxteTo.PublicInfo.UserInfo.UserName = "系统管理员"
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
    End Sub

    ' 让网格只选中并聚焦第 n 行 (用户点一行)
    Friend Shared Sub Pick(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal n As Integer)
        ' SelectRow adds to the current selection, so the old selection is cleared first; focus
        ' and selection are both set to n so a form reading either one finds the same row.
        gv.ClearSelection()
        gv.FocusedRowHandle = n
        gv.SelectRow(n)
    End Sub

    Private Shared Function Clients() As DataTable
        ' Rows come back in id order, so index 0 is the first client saved and index 1 the second;
        ' isdel is read because a delete is expected to keep the row and only set this flag.
        Return TestDb.Query("select code, company, type, man, isdel from ClientInfo order by id")
    End Function

    Private Shared Sub AddServiceRecord(ByVal orderno As String, ByVal client As String, ByVal time As String, ByVal content As String)
        ' Fills FormCsInfo the way a user would and saves once; an empty orderno gives a record
        ' not tied to an order, while EditingAnOrdersServiceRecordKeepsTheOrder passes one.
        Dim f As New FormCsInfo
        f.l_orderno.Text = orderno
        f.Show()
        f.t_client.Text = client
        ' The time string is split over two boxes: its short date form goes to t_csdate and its
        ' clock part, for example 10:00:00, to t_cstime.
        f.t_csdate.Text = CDate(time).ToShortDateString()
        f.t_cstime.Text = CDate(time).ToString("HH:mm:ss")
        f.t_cscontent.Text = content
        f.b_save.PerformClick()
        f.Dispose()
    End Sub

    ' C1: 新增两个客户 (一次漏了类型), 查询, 修改, 查看, 删除
    <Fact>
    Public Sub ClientAdmAddsSearchesEditsAndDeletesClients()
        Dim adm As New FormClientAdm
        adm.Show()
        Dialogs.Answers.Enqueue(DialogResult.Yes)   ' 保存成功，是否继续使用窗口？ -> 继续录第二个
        ' The No answers the success prompt of the third save; the two queued answers match the
        ' two success prompts in the expected messages, with the missing-type warning between
        ' them.
        Dialogs.Answers.Enqueue(DialogResult.No)
        Ui.OnShown(Of IxteTo.FormClientInfo)(Sub(f)
                                               f.t_company.Text = "Alpha Trading"
                                               f.s_type.Text = "直接客户"
                                               f.t_man.Text = "Li"
                                               f.b_save.PerformClick()
                                               f.t_company.Text = "Beta Logistics"
                                               f.b_save.PerformClick()   ' 类型被清空了
                                               ' The company typed for the second client is still
                                               ' there after the refused save, so only the type is
                                               ' filled in again.
                                               f.s_type.Text = "代理公司"
                                               f.b_save.PerformClick()
                                               f.b_exit.PerformClick()
                                           End Sub)
        adm.b_add.PerformClick()
        Assert.Equal(New String() {"保存成功，是否继续使用窗口？", "请输入类型！", "保存成功，是否继续使用窗口？"}, Dialogs.Messages.ToArray())
        Assert.Equal(2, adm.GV.RowCount)
        ' The code is never typed, so KH2 on the second stored row shows that the save generates
        ' codes.
        Assert.Equal("KH2", Clients().Rows(1)("code"))

        adm.s_type.Text = "客户名称"
        ' Lower-case text still finds the one client whose name holds it, so the name search
        ' ignores case.
        adm.t_select.Text = "beta"
        adm.b_select.PerformClick()
        Assert.Equal(1, adm.GV.RowCount)
        Assert.Equal("1", CStr(adm.GV.Columns(1).SummaryItem.DisplayFormat))   ' 代码列脚注: 行数
        Pick(adm.GV, 0)
        Dim loaded As String = ""
        Ui.OnShown(Of IxteTo.FormClientInfo)(Sub(f)
                                               loaded = f.t_company.Text
                                               f.t_man.Text = "Wang"
                                               f.b_save.PerformClick()
                                               f.b_exit.PerformClick()
                                           End Sub)
        adm.b_edit.PerformClick()
        ' The info form opens filled from the stored client, and after its save both the database
        ' row and the grid cell show the new contact.
        Assert.Equal("Beta Logistics", loaded)
        Assert.Equal("Wang", Clients().Rows(1)("man"))
        Assert.Equal("Wang", adm.GV.GetRowCellValue(0, "man"))

        Dim viewSave As Boolean = True
        Ui.OnShown(Of IxteTo.FormClientInfo)(Sub(f)
                                               viewSave = f.b_save.Enabled
                                               f.b_exit.PerformClick()
                                           End Sub)
        ' SimpleButton2 opens the same info form for viewing: the test expects its save button to
        ' be disabled.
        adm.SimpleButton2.PerformClick()
        Assert.False(viewSave)

        Dialogs.Answers.Enqueue(DialogResult.Yes)
        adm.b_delete.PerformClick()
        ' The deleted client leaves the filtered grid, but the database keeps both rows: the
        ' second gets isdel 1 and the first stays 0.
        Assert.Equal(0, adm.GV.RowCount)
        Assert.Equal(1, Clients().Rows(1)("isdel"))
        Assert.Equal(0, Clients().Rows(0)("isdel"))
        adm.Dispose()
    End Sub

    ' C1 查询: 代码/助记符按开头, 类型要整字相同, 名称按包含; 选了类别却没写内容要提示; 空类别列出全部
    <Fact>
    Public Sub ClientSearchRules()
        Dim ci As New TalvaRix.ClientInfoDB
        ' Clients are written directly through ClientInfoDB; the codes KH1 and KH12 share the
        ' prefix KH1, which the code search below relies on.
        ci.Insert("KH1", "Alpha Trading", "直接客户", "", "", "", "", "", "", "ALP", "x")
        ci.Insert("KH12", "Beta Logistics", "代理公司", "", "", "", "", "", "", "BET", "x")
        Dim adm As New FormClientAdm
        adm.Show()
        Dim found As Func(Of String, String, Integer) = Function(kind As String, text As String) As Integer
                        adm.s_type.Text = kind
                        adm.t_select.Text = text
                        adm.b_select.PerformClick()
                        Return adm.GV.RowCount
                    End Function
        ' KH1 and KH12 both start with KH1, so the code search gives 2; ALP does not start with
        ' LP, so the mnemonic search gives 0.
        Assert.Equal(2, found("代码", "KH1"))
        Assert.Equal(0, found("助记符", "LP"))
        ' A partial type gives 0 and the full type gives 1, while trad is found inside the first
        ' client's name.
        Assert.Equal(0, found("客户类型", "代理"))
        Assert.Equal(1, found("客户类型", "代理公司"))
        Assert.Equal(1, found("客户名称", "trad"))
        Assert.Equal(2, found("", "whatever"))
        ' The row count is discarded; only the prompt matters, and it must be the sole message of
        ' this test.
        found.Invoke("客户名称", "")
        Assert.Equal(New String() {"请输入查询内容！"}, Dialogs.Messages.ToArray())
        adm.Dispose()
    End Sub

    ' C1 查看客服记录: 打开以 代码/名称 为对象的客户服务管理, 只列该客户 (按客户编号) 的记录
    <Fact>
    Public Sub ClientAdmOpensTheClientsServiceRecords()
        Dim ci As New TalvaRix.ClientInfoDB
        ci.Insert("KH1", "Alpha", "直接客户", "", "", "", "", "", "", "", "x")
        ci.Insert("KH2", "Alpha Two", "直接客户", "", "", "", "", "", "", "", "x")
        ' Service records name their client as code and name joined by a slash, the same text the
        ' service manager is expected to show as its target.
        AddServiceRecord("", "KH1/Alpha", "2026-12-01 10:00:00", "call one")
        AddServiceRecord("", "KH2/Alpha Two", "2026-12-02 10:00:00", "call two")
        Dim adm As New FormClientAdm
        adm.Show()
        Pick(adm.GV, 1)
        Dim target As String = "", rows As Integer = -1, content As String = ""
        Ui.OnShown(Of FormCsAdm)(Sub(f)
                                   target = f.t_client.Text
                                   rows = f.GV3.RowCount
                                   content = CStr(f.GV3.GetRowCellValue(0, "服务内容"))
                                   f.b_exit.PerformClick()
                               End Sub)
        ' SimpleButton1 opens FormCsAdm for the picked client; the handler reads what that form
        ' shows and then closes it.
        adm.SimpleButton1.PerformClick()
        Assert.Equal("KH2/Alpha Two", target)
        Assert.Equal(1, rows)
        Assert.Equal("call two", content)
        ' AddServiceRecord leaves its own save messages behind, so only messages other than those
        ' must be absent.
        Assert.Empty(Dialogs.Messages.FindAll(Function(m) Not m.StartsWith("保存成功")))
        adm.Dispose()
    End Sub

    ' C2: 新增 (一次没填服务对象), 修改, 查询, 查看, 删除
    <Fact>
    Public Sub CsAdmAddsEditsSearchesAndDeletesRecords()
        Dim adm As New FormCsAdm
        adm.Show()
        ' The first save has no service target and must be refused; the second, after the target
        ' is set, must succeed.
        Ui.OnShown(Of FormCsInfo)(Sub(f)
                                    f.t_csdate.Text = CDate("2026-12-01").ToShortDateString()
                                    f.t_cstime.Text = "10:30:00"
                                    f.t_cscontent.Text = "asked about delivery"
                                    f.b_save.PerformClick()
                                    f.t_client.Text = "KH1/Alpha Trading"
                                    f.b_save.PerformClick()
                                End Sub)
        adm.b_add.PerformClick()
        ' The second record is saved from a separate form, so b_select is clicked to reload the
        ' grid before counting.
        AddServiceRecord("", "KH2/Beta Logistics", "2026-12-05 14:00:00", "damage claim")
        adm.b_select.PerformClick()
        Assert.Equal(New String() {"请输入服务对象！", "保存成功！", "保存成功！"}, Dialogs.Messages.ToArray())
        Assert.Equal(2, adm.GV3.RowCount)
        Assert.Equal(#12/1/2026 10:30:00 AM#, CDate(TestDb.Query("select cstime from CsList where clientno='KH1'").Rows(0)(0)))

        adm.t_cscontent.Text = "delivery"
        adm.b_select.PerformClick()
        Assert.Equal(1, adm.GV3.RowCount)
        Pick(adm.GV3, 0)
        Dim target As String = ""
        Ui.OnShown(Of FormCsInfo)(Sub(f)
                                    target = f.t_client.Text
                                    f.t_cscontent.Text = "delivery done"
                                    f.b_save.PerformClick()
                                End Sub)
        adm.b_edit.PerformClick()
        Assert.Equal("KH1/Alpha Trading", target)
        Assert.Equal("delivery done", adm.GV3.GetRowCellValue(0, "服务内容"))
        Dim viewSave As Boolean = True
        Ui.OnShown(Of FormCsInfo)(Sub(f) viewSave = f.b_save.Enabled)
        ' On FormCsAdm, SimpleButton1 opens the record for viewing, which is expected to have its
        ' save button disabled.
        adm.SimpleButton1.PerformClick()
        Assert.False(viewSave)

        Dialogs.Answers.Enqueue(DialogResult.Yes)
        ' Only the selected record is deleted, and only by flag: the KH1 record gets isdel 1 while
        ' the KH2 record keeps 0.
        adm.b_delete.PerformClick()
        Assert.Equal(0, adm.GV3.RowCount)
        Assert.Equal("1|0", String.Join("|", New String() {TestDb.Query("select isdel from CsList where clientno='KH1'").Rows(0)(0).ToString(), TestDb.Query("select isdel from CsList where clientno='KH2'").Rows(0)(0).ToString()}))
        adm.t_cscontent.Text = ""
        ' The remaining record's client text spells Beta with a capital letter, so this also shows
        ' that the name match ignores case.
        adm.t_client.Text = "beta"   ' 没有代码时按名称包含查
        adm.b_select.PerformClick()
        Assert.Equal(1, adm.GV3.RowCount)
        adm.Dispose()
    End Sub

    ' C2 修改: 在客户服务管理里改一条订单上记的客服记录, 它仍属于那张订单
    <Fact>
    Public Sub EditingAnOrdersServiceRecordKeepsTheOrder()
        ' The record is saved with order number D001 through FormCsInfo and then edited from the
        ' service manager; orderno must come through the edit unchanged.
        AddServiceRecord("D001", "KH1/Alpha", "2026-12-01 10:00:00", "from the order")
        Dim adm As New FormCsAdm
        adm.Show()
        Pick(adm.GV3, 0)
        Ui.OnShown(Of FormCsInfo)(Sub(f)
                                    f.t_cscontent.Text = "edited in CRM"
                                    f.b_save.PerformClick()
                                End Sub)
        adm.b_edit.PerformClick()
        Dim r As DataRow = TestDb.Query("select orderno, cscontent from CsList").Rows(0)
        Assert.Equal("edited in CRM", r("cscontent"))
        Assert.Equal("D001", r("orderno"))
        adm.Dispose()
    End Sub

    ' 权限: 没有新增/删除权的按钮不可用; 没有修改权时客户资料只能看不能存
    <Fact>
    Public Sub RightsDisableTheButtons()
        ' All six add, edit and delete rights are cleared, and UserDT is reloaded because the
        ' constructor read it before this change.
        TestDb.Exec("update userinfo set AddClientAdm=0, DelClientAdm=0, EditClientAdm=0, AddCsAdm=0, EditCsAdm=0, DelCsAdm=0 where code='admin'")
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
        Dim ci As New TalvaRix.ClientInfoDB
        ci.Insert("KH1", "Alpha", "直接客户", "", "", "", "", "", "", "", "x")
        Dim adm As New FormClientAdm
        adm.Show()
        Pick(adm.GV, 0)
        Assert.False(adm.b_add.Enabled)
        Assert.False(adm.b_delete.Enabled)
        Dim canSave As Boolean = True
        Ui.OnShown(Of IxteTo.FormClientInfo)(Sub(f) canSave = f.b_save.Enabled)
        adm.b_edit.PerformClick()
        Assert.False(canSave)
        adm.Dispose()
        Dim cs As New FormCsAdm
        cs.Show()
        Assert.False(cs.b_add.Enabled Or cs.b_edit.Enabled Or cs.b_delete.Enabled)
        cs.Dispose()
    End Sub
End Class
