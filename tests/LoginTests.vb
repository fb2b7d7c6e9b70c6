Imports ZalraLio

<Collection("ui")>
Public Class LoginTests
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
    End Sub

    <Fact>
    Public Sub FirstLoginCreatesTheTrialRowAndPasses()
        ' This first successful login is expected to leave exactly one dbconfig row; its third
        ' column is checked by position.
        Assert.True(Login("admin", "admin"))
        Dim cfg As DataTable = TestDb.Query("select * from dbconfig")
        Assert.Equal(1, cfg.Rows.Count)
        Assert.Equal("1", CStr(cfg.Rows(0)(2)))
        Assert.Equal("admin", IxteTo.PublicInfo.UserInfo.UserCode)
        Assert.Equal("61", IxteTo.PublicInfo.ConfigInfo.UseDate)
    End Sub

    <Fact>
    Public Sub EmptyOrWrongPasswordIsRefused()
        Assert.False(Login("admin", ""))
        Assert.False(Login("admin", "nope"))
        ' Each refusal is expected to leave its own message, in this order.
        Assert.Equal(New String() {"请输入密码！", "密码错误！"}, Dialogs.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub TrialRefusesOldOrOverusedDatabase()
        Login("admin", "admin")
        Dim db As New DBOP.DBOP
        ' The dbconfig row written by the first login is moved 61 days back, then set to now with
        ' usedot 1000; each change alone must make the next login fail with a message starting
        ' with the limit text.
        db.Update("update dbconfig set usedate='" & Now.AddDays(-61) & "'")
        Assert.False(Login("admin", "admin"))
        db.Update("update dbconfig set usedate='" & Now & "', usedot=1000")
        Assert.False(Login("admin", "admin"))
        Assert.Equal(2, Dialogs.Messages.FindAll(Function(m) m.StartsWith("超过使用期限")).Count)
    End Sub

    <Fact>
    Public Sub RegisterLinkHandsTheRegistrationPageToTheDesktop()
        Opener.Install()
        Dim f As New FormLogin
        f.Show()
        Opener.Follow(f.LbReg)
        Assert.Equal({"http://www.freight-portal.example/reg/register1.aspx"}, Opener.Opened())
        Assert.Empty(Dialogs.Messages)
        f.Dispose()
    End Sub
End Class
