Imports IxteTo
Imports ZalraLio

' 用户 (B12), 权限 (B13), 修改密码 (S3)
<Collection("ui")>
Public Class UserTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts from a fresh database with admin logged in.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        Ui.LoginAdmin()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes forms left open, so the next test starts without them.
        Ui.CloseAll()
    End Sub

    Private Sub AddUser(ByVal list As FormUserList, ByVal code As String, ByVal name As String)
        ' Registered before b_add, so the info form is filled and saved as soon as it opens.
        Ui.OnShown(Of FormUserInfo)(Sub(f)
                                        f.t_code.Text = code : f.t_CName.Text = name
                                        f.s_depart.EditValue = "BM1" : f.s_duty.EditValue = "管理员"
                                        Ui.Click(f, "b_save")
                                    End Sub)
        Ui.Click(list, "b_add")
    End Sub

    ' 新用户取库中默认密码 123 并可登录; 重复的用户名不保存
    <Fact>
    Public Sub B12_UserAddedHereCanLogIn()
        Dim l As New FormUserList : l.Show()
        AddUser(l, "zhang", "Zhang San")
        AddUser(l, "li", "Li Si")
        ' admin already exists, so this save is refused and no row is added.
        AddUser(l, "admin", "Dup")
        Assert.Contains("用户名已存在，无法保存！", Dialogs.Messages)
        ' New users get password 123, login 0, and 管理部 for department code BM1.
        Assert.Equal("admin 管理部 BM1 0 admin|zhang 管理部 BM1 0 123|li 管理部 BM1 0 123", Ui.Rows("select code||' '||depart||' '||departcode||' '||login||' '||psw from userinfo order by id"))
        Assert.Equal(3, l.GV.RowCount)
        Assert.True(Login("zhang", "123"))
        Assert.Equal("Zhang San", PublicInfo.UserInfo.UserName)
    End Sub

    ' 修改, 查询; 删除时 id=1 (管理员) 总是留下
    <Fact>
    Public Sub UserEditSearchAndDeleteKeepsTheFirstUser()
        TestDb.Exec("insert into userinfo (code,cname,depart,departcode,duty) values ('zhang','Zhang','管理部','BM1','管理员')")
        Dim l As New FormUserList : l.Show()
        ' Row handle 1 is the second row, the inserted zhang.
        l.GV.FocusedRowHandle = 1
        Ui.OnShown(Of FormUserInfo)(Sub(f)
                                        Assert.False(f.t_code.Enabled)
                                        ' 不可登陆 is stored as login 1.
                                        f.t_CName.Text = "Zhang San" : f.s_login.Text = "不可登陆"
                                        Ui.Click(f, "b_save")
                                    End Sub)
        Ui.Click(l, "b_edit")
        Assert.Equal("Zhang San 1", Ui.Rows("select cname||' '||login from userinfo where code='zhang'"))
        ' Lowercase san matches Zhang San, so the name search ignores case.
        l.s_Type.Text = "姓名" : l.t_select.Text = "san"
        Ui.Click(l, "b_select")
        Assert.Equal(1, l.GV.RowCount)
        ' Both criteria are cleared, so all users are listed again before selecting.
        l.t_select.Text = "" : l.s_Type.Text = "" : Ui.Click(l, "b_select")
        l.GV.SelectAll()
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        Ui.Click(l, "b_delete")
        ' Both rows were selected, but only zhang is flagged; id 1 stays.
        Assert.Equal("admin 0|zhang 1", Ui.Rows("select code||' '||isdel from userinfo order by id"))
        Assert.Equal(1, l.GV.RowCount)
    End Sub

    ' 权限: 勾选写入该用户的权限列, 下次登录后按钮随之启用/禁用
    <Fact>
    Public Sub B13_TickedRightsDriveButtonsAfterLogin()
        TestDb.Exec("insert into userinfo (code,cname,psw) values ('zhang','Zhang','123')")
        Dim l As New FormUserList : l.Show()
        l.GV.FocusedRowHandle = 1
        Ui.OnShown(Of FormUserRight)(Sub(r)
                                         ' Picking this module fills ClbDtl with its three rights.
                                         r.M.SelectedItem = "基础设置—城市设置"
                                         Assert.Equal(3, r.ClbDtl.Items.Count)
                                         Dim clb As CheckedListBox = r.ClbDtl
                                         clb.SetItemChecked(0, True)
                                         clb.SetItemChecked(2, True)
                                         ' Item 2 is ticked and then unticked, so only the final
                                         ' state counts: 1 1 0.
                                         clb.SetItemChecked(2, False)
                                         clb.SetItemChecked(1, True)
                                     End Sub)
        Ui.Click(l, "SimpleButton1")
        ' AddClient stays 0, so the rights of other modules are untouched.
        Assert.Equal("1 1 0 0", Ui.Rows("select AddCity||' '||EditCity||' '||DelCity||' '||AddClient from userinfo where code='zhang'"))
        Assert.True(Login("zhang", "123"))
        Dim a As New FormAreaList : a.Show()
        ' Rights take effect at login: add and edit are enabled, delete is disabled.
        Assert.Equal("True True False", a.b_add.Enabled & " " & a.b_edit.Enabled & " " & a.b_delete.Enabled)
        Dim u As New FormUserList : u.Show()
        ' zhang was not given the rights button on the user list.
        Assert.False(u.SimpleButton1.Enabled)
    End Sub

    ' 修改自己的密码: 原密码错 / 确认不符只提示, 新密码可登录
    <Fact>
    Public Sub S3_ChangedPasswordLogsIn()
        ' No password is given, so the database default 123 applies.
        TestDb.Exec("insert into userinfo (code,cname) values ('zhang','Zhang')")
        Assert.True(Login("zhang", "123"))
        Dim f As New FormEditPwd : f.Show()
        ' The first save uses a wrong old password.
        f.t_oldpwd.Text = "999" : f.t_newpwd.Text = "n1" : f.t_cpwd.Text = "n1"
        f.b_save.PerformClick()
        ' The old password is now correct, but the confirmation doesn't match.
        f.t_oldpwd.Text = "123" : f.t_cpwd.Text = "n2"
        f.b_save.PerformClick()
        f.t_cpwd.Text = "n1"
        f.b_save.PerformClick()
        Assert.Equal(New String() {"原密码输入错误！", "密码确认错误！", "密码更新成功！"}, Dialogs.Messages.ToArray())
        ' The old password no longer logs in.
        Assert.False(Login("zhang", "123"))
        Assert.True(Login("zhang", "n1"))
        Dim g As New FormEditPwd : g.Show()
        ' b_exit closes and disposes the form.
        g.b_exit.PerformClick()
        Assert.True(g.IsDisposed)
    End Sub
End Class
