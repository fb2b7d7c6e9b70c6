Imports ZalraLio

' 系统管理: 数据备份/还原/上传、数据库更新, 以及帮助页 (S4-S10)
<Collection("ui")>
Public Class SystemTests
    Implements IDisposable

    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        ' There is no UI login here; the session user table is filled directly from the admin row.
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
    End Sub

    ' 备份/还原窗体读 DB.ini 后不关闭读取器; 释放它, 下一个测试才能改写 DB.ini
    Public Sub Dispose() Implements IDisposable.Dispose
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Private Function Live() As String
        ' The working database that backup copies and restore replaces.
        Return IO.Path.Combine(TestDb.Folder, "LogisticsDb.mdb")
    End Function

    Private Function Up(ByVal sql As String) As DataTable
        ' Reads the central database that uploads write to.
        Return New DBOP.DBOPUP.DBOPUP().search(sql).Tables(0)
    End Function

    Private Sub Order(ByVal no As String, ByVal needupload As Integer)
        ' needupload 0 marks an order as still waiting for upload and 1 as already uploaded, as
        ' the upload tests show.
        TestDb.Exec("insert into OrderInfo (orderNo,takeTime,sendTime,consignorName,needupload) values ('" & no & "','2025-12-01 09:00:00','2025-12-03 17:00:00','ACME'," & needupload & ")")
    End Sub

    Private Function Listed(ByVal f As FormUpload) As String
        Dim nos As New List(Of String)
        For i As Integer = 0 To f.GV.RowCount - 1
            ' Collects order numbers in grid order, so the assertions check ordering as well as
            ' content.
            nos.Add(CStr(f.GV.GetRowCellValue(i, "订单编号")))
        Next
        Return String.Join(",", nos)
    End Function

    ' 上传: 确认窗由 ShowDialog 打开, 计时器在它出现后按 确定
    Private Sub Upload(ByVal f As FormUpload)
        ' b_upload opens the confirm window with ShowDialog and PerformClick blocks until it
        ' closes, so a timer ticking inside the modal loop must press its buttons.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms
                                   If TypeOf o Is FormDoingUpload AndAlso o.Visible Then
                                       ' Stopped before clicking, so the tick cannot fire again
                                       ' while the b_ok handler shows its own message boxes.
                                       t.Stop()
                                       CType(o, FormDoingUpload).b_ok.PerformClick()
                                       ' 出错时确认窗仍开着, 如用户一样按 取消
                                       If Not o.IsDisposed Then CType(o, FormDoingUpload).b_clear.PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        f.b_upload.PerformClick()
        ' Disposed only after the dialog has closed and PerformClick has returned.
        t.Dispose()
    End Sub

    <Fact>
    Public Sub BackupCopiesTheLiveDatabase()
        Order("B1", 0)
        Dim target As String = IO.Path.Combine(TestDb.Folder, "bak.mdb")
        Dim f As New FormDBBack
        f.Show()
        f.t_file.Text = target
        f.b_back.PerformClick()
        Assert.Equal({"备份成功"}, Dialogs.Messages.ToArray())
        ' The backup is byte-for-byte equal to the live file, including order B1.
        Assert.Equal(IO.File.ReadAllBytes(Live()), IO.File.ReadAllBytes(target))
    End Sub

    <Fact>
    Public Sub BackupRefusesNoPathAndAnExistingFile()
        Dim target As String = IO.Path.Combine(TestDb.Folder, "old.mdb")
        IO.File.WriteAllText(target, "old")
        Dim f As New FormDBBack
        f.Show()
        ' The first click has an empty path; the second points at an existing file, which must
        ' stay untouched.
        f.b_back.PerformClick()
        f.t_file.Text = target
        f.b_back.PerformClick()
        Assert.Equal({"先选择目录保存!", "已有此文件!不可覆盖!"}, Dialogs.Messages.ToArray())
        Assert.Equal("old", IO.File.ReadAllText(target))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RestoreReplacesTheLiveDatabaseAndTheProgramReadsIt()
        Order("R1", 0)
        Dim bak As String = IO.Path.Combine(TestDb.Folder, "bak.mdb")
        ' The backup holds R1; deleting the order afterwards shows that the restore, not the old
        ' state, brings it back.
        IO.File.Copy(Live(), bak)
        TestDb.Exec("delete from OrderInfo")
        Dim f As New FormDBReturn
        f.Show()
        f.t_file.Text = bak
        f.b_back.PerformClick()
        Assert.Equal({"数据还原成功！"}, Dialogs.Messages.ToArray())
        Dim u As New FormUpload
        u.Show()
        ' A freshly opened form lists R1, so the program reads the restored file.
        Assert.Equal("R1", Listed(u))
        u.Dispose()
    End Sub

    <Fact>
    Public Sub RestoreRefusesAFileWithoutMdb()
        Dim other As String = IO.Path.Combine(TestDb.Folder, "notes.txt")
        IO.File.WriteAllText(other, "not a database")
        Dim before As Byte() = IO.File.ReadAllBytes(Live())
        Dim f As New FormDBReturn
        f.Show()
        f.t_file.Text = other
        f.b_back.PerformClick()
        Assert.Equal({"非有效文件！"}, Dialogs.Messages.ToArray())
        ' The rejected file leaves the live database bytes unchanged.
        Assert.Equal(before, IO.File.ReadAllBytes(Live()))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub UploadSendsTheChosenOrdersWithCargoAndTraces()
        Order("U1", 0)
        Order("U2", 0)
        Order("U3", 1)
        TestDb.Exec("insert into OrderCargo (orderno,cargoname,pcs) values ('U1','bar',2)")
        TestDb.Exec("insert into OrderCargo (orderno,cargoname,pcs) values ('U1','plate',1)")
        TestDb.Exec("insert into OrderTrace (orderno,tracestate,tracedate) values ('U2','picked','2025-12-02 10:00:00')")
        Dim old As New DBOP.DBOPUP.DBOPUP
        ' The central copy already holds an older U1 with one cargo row, to show how an upload
        ' treats orders that are already there.
        old.Update("insert into OrderInfo (orderNo,consignorName) values ('U1','OLD')")
        old.Update("insert into OrderCargo (orderno,cargoname) values ('U1','old')")
        Dim f As New FormUpload
        f.Show()
        ' U3 is already uploaded and not listed; U2 comes before U1.
        Assert.Equal("U2,U1", Listed(f))
        f.GV.SelectAll()
        Upload(f)
        Assert.Equal({"上传成功！"}, Dialogs.Messages.ToArray())
        Dim o As DataTable = Up("select orderno,consignorname,isdel,taketime,motogotime from OrderInfo order by id")
        ' Ordered by id: the old U1 is flagged deleted, then U2 and U1 are appended in list order.
        Assert.Equal("U1 OLD 1|U2 ACME 0|U1 ACME 0", String.Join("|", o.Select().Select(Function(r) r(0) & " " & r(1) & " " & r(2))))
        Assert.Equal(New DateTime(2025, 12, 1, 9, 0, 0), CDate(o.Rows(2)("taketime")))
        Assert.Equal(New DateTime(1900, 1, 1), CDate(o.Rows(2)("motogotime")))
        ' The old cargo row is flagged as well, and U1's two new cargo rows are added.
        Assert.Equal("old 1|bar 0|plate 0", String.Join("|", Up("select cargoname,isdel from OrderCargo order by id").Select().Select(Function(r) r(0) & " " & r(1))))
        Assert.Equal("U2 picked", String.Join("|", Up("select orderno,tracestate from OrderTrace where isdel=0").Select().Select(Function(r) r(0) & " " & r(1))))
        ' Every local order, U3 included, now carries the uploaded flag.
        Assert.Equal(0, CInt(TestDb.Query("select count(*) from OrderInfo where needupload=0").Rows(0)(0)))
        f.b_search.PerformClick()
        Assert.Equal("", Listed(f))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub UploadWithNothingSelectedWritesNothing()
        Order("U1", 0)
        Dim f As New FormUpload
        f.Show()
        f.GV.ClearSelection()
        Upload(f)
        ' Success is still reported although nothing was selected; the central database stays
        ' empty and U1 stays pending.
        Assert.Equal({"上传成功！"}, Dialogs.Messages.ToArray())
        Assert.Equal(0, Up("select * from OrderInfo").Rows.Count)
        Assert.Equal("U1", Listed(f))
        f.Dispose()
    End Sub

    ' 中心库不在时: 错误只提示一次, 不报上传成功, 订单仍待上传
    <Fact>
    Public Sub UploadWithTheCentralDatabaseMissingKeepsTheOrdersPending()
        Order("U1", 0)
        Order("U2", 0)
        ' Removing the central file makes the upload writes fail.
        IO.File.Delete(IO.Path.Combine(TestDb.Folder, "LogisticsUp.mdb"))
        Dim f As New FormUpload
        f.Show()
        f.GV.SelectAll()
        Upload(f)
        Assert.Equal(1, Dialogs.Messages.Count)
        Assert.NotEqual("上传成功！", Dialogs.Messages(0))
        ' Every order still has needupload 0, so the list keeps both.
        Assert.Equal(0, CInt(TestDb.Query("select count(*) from OrderInfo where needupload<>0").Rows(0)(0)))
        Assert.Equal("U2,U1", Listed(f))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub UploadSearchListsUploadedOrdersOnlyWithoutThePendingFlag()
        Order("U1", 0)
        Order("U2", 1)
        Order("X3", 0)
        Dim f As New FormUpload
        f.Show()
        f.t_orderno.Text = "U"
        f.b_search.PerformClick()
        Assert.Equal("U1", Listed(f))
        f.CheckBox1.Checked = False
        f.b_search.PerformClick()
        Assert.Equal("U2,U1", Listed(f))
        f.Dispose()
    End Sub

    ' 数据库更新针对缺 OtherNo/OtherName 的旧库: 本测试在自己的临时库里删去它们和依赖它们的视图
    <Fact>
    Public Sub DatabaseUpdateAddsTheColumnsAndTheView()
        Order("D1", 0)
        ' Views are dropped before the columns they use; orderinfoview is recreated without the
        ' two columns, as an old database would have it.
        For Each sql As String In {"drop view orderinfoview", "drop view OrderInfoView1", "alter table OrderInfo drop column OtherNo", "alter table OrderInfo drop column OtherName", "create view orderinfoview as select * from OrderInfoView1"}
            TestDb.Exec(sql)
        Next
        Dim f As New FormDataBaseUpdate
        f.Show()
        ' The form accepts only this exact verification text.
        f.t_pwd.Text = "r5yu&3d"
        f.Button1.PerformClick()
        Assert.Equal({"数据库更新成功！请退出！"}, Dialogs.Messages.ToArray())
        Dim v As DataTable = TestDb.Query("select 订单编号, OtherNo, 其他客户 from orderinfoview")
        ' The added columns show up empty for the existing order D1.
        Assert.Equal("D1||", v.Rows(0)(0) & "|" & v.Rows(0)(1) & "|" & v.Rows(0)(2))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DatabaseUpdateRefusesAWrongPasswordAndAnUpdatedDatabase()
        Dim f As New FormDataBaseUpdate
        f.Show()
        ' One character short, so it is rejected without any change; the second, correct attempt
        ' runs against the already updated database, and SQLite's duplicate-column error comes
        ' through as the message.
        f.t_pwd.Text = "r5yu&3"
        f.Button1.PerformClick()
        f.t_pwd.Text = "r5yu&3d"
        f.Button1.PerformClick()
        Assert.Equal("验证密码输入错误！", Dialogs.Messages(0))
        Assert.Contains("duplicate column name: OtherNo", Dialogs.Messages(1))
        Assert.Equal(2, Dialogs.Messages.Count)
        ' OtherNo still resolves in the view, so the failed second update left the schema usable.
        Assert.Equal(0, TestDb.Query("select OtherNo from OrderInfoView1").Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndCloses()
        Dim f As New FormAbout
        f.Show()
        Assert.Contains("版权所有", f.Label2.Text)
        ' Button1 closes and disposes the form.
        f.Button1.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub FeeScheduleShowsItsText()
        Dim f As New FormBuy
        f.Show()
        Assert.StartsWith("资费标准：", f.Label1.Text)
        Assert.Contains("付费方式", f.Label1.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ContactsShowTheirTextAndOpenTheSite()
        Opener.Install()
        Dim f As New FormConnect
        f.Show()
        Assert.Contains("联系人", f.Label1.Text)
        Assert.Contains("专线招商热线", f.Label3.Text)
        Opener.Follow(f.LinkLabel1)
        ' Exactly one entry is recorded, the site address.
        Assert.Equal({"http://www.logistics-hub.example"}, Opener.Opened())
        f.Dispose()
    End Sub
End Class
