Imports IxteTo

''' <summary>
''' Lets the current user change their password: saving checks that all three boxes are filled,
''' finds the user's id by code and old password, requires the new and confirmation entries to
''' match, then updates that row.
''' </summary>
Public Class FormEditPwd

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    Private Sub FormEditPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim db As DBOP.DBOP
        Try
            If IxteTo.StrJudge.Empty(t_oldpwd.Text, "原密码！") Then Exit Sub
            If IxteTo.StrJudge.Empty(t_newpwd.Text, "新密码！") Then Exit Sub
            If IxteTo.StrJudge.Empty(t_cpwd.Text, "密码确认！") Then Exit Sub
            Dim userDb As New TalvaRix.UserInfoDB
            ' Single quotes are doubled so the entered text stays inside the SQL string literals;
            ' a row comes back only when both code and old password match.
            Dim tableUser As DataTable = userDb.Info("id", " and code='" & Replace(IxteTo.PublicInfo.UserInfo.UserCode, "'", "''") & "' and psw='" & Replace(t_oldpwd.Text, "'", "''") & "'", "")
            If tableUser.Rows.Count = 0 Then MsgBox("原密码输入错误！") : Exit Sub
            If t_newpwd.Text <> t_cpwd.Text Then MsgBox("密码确认错误！") : Exit Sub

            db = New DBOP.DBOP
            ' The id is taken from the first matched row, so only that user's record changes.
            db.Update("update userinfo set psw='" & Replace(t_newpwd.Text, "'", "''") & "' where id=" & tableUser.Rows(0).Item(0))
            tableUser = Nothing
            userDb = Nothing

            MsgBox("密码更新成功！")
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            ' Any failure in the lookup or the update ends here and shows the error text.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
