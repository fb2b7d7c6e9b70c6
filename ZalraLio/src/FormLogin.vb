Imports IxteTo.StrOp
Public Class FormLogin
    Inherits IxteTo.FormCss

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    ''' <summary>
    ''' Shared by the login and username-lookup handlers; each lookup replaces it, and a successful
    ''' login hands it on as UserDT.
    ''' </summary>
    Dim dt As New DataTable
    Dim da As New TalvaRix.UserInfoDB

    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Dim ex As Exception
        Try
            Dim ConfigDA As New TalvaRix.DBConfig
            Dim ConfigRow As DataRow
            ' An empty config table makes Rows(0) throw, and the Catch shows the error instead of
            ' logging in.
            ConfigRow = ConfigDA.getDBConfig.Rows(0)
            ' A column-2 value above 1000 ends the login before the username or password is
            ' checked.
            If ConfigRow(2) > 1000 Then
                MsgBox("超过使用期限请购买正式版本,请联系56135客服人员！", MsgBoxStyle.OKOnly)
                Return
            End If
            ' Remaining days are counted from today to the column-1 date plus 61 days: a date 10
            ' days ago leaves 51 and passes, while one 61 or more days ago leaves 0 or less and
            ' blocks.
            If DateDiff(DateInterval.Day, Now.Date, CType(ConfigRow(1), DateTime).AddDays(61).Date) <= 0 Then
                MsgBox("超过使用期限请购买正式版本,请联系56135客服人员！", MsgBoxStyle.OKOnly)
                Return
            End If
            ' The same day count and the column-2 value are published through
            ' IxteTo.PublicInfo.ConfigInfo.
            IxteTo.PublicInfo.ConfigInfo.UseDate = DateDiff(DateInterval.Day, Now.Date, CType(ConfigRow(1), DateTime).AddDays(61).Date)
            IxteTo.PublicInfo.ConfigInfo.UseDot = ConfigRow(2)
            ConfigRow = Nothing
            ConfigDA = Nothing

            If Trim(t_username.Text) = "" Then
                MsgBox("请输入用户名！")
                Exit Sub
            End If
            If Trim(t_pwd.Text) = "" Then
                MsgBox("请输入密码！")
                Exit Sub
            End If

            '验证密码
            dt = da.Info("*", " and code='" & ReplaceYH(t_username.Text) & "' and psw='" & ReplaceYH(t_pwd.Text) & "' and login=0", "")
            ' A row comes back only when code and psw both match and login is 0.
            If dt.Rows.Count = 0 Then
                MsgBox("密码错误！")
                Exit Sub
            End If

            IxteTo.PublicInfo.UserInfo.UserDT = dt
            IxteTo.PublicInfo.UserInfo.UserCode = IxteTo.PublicInfo.UserInfo.UserDT.Rows(0).Item("code")
            IxteTo.PublicInfo.UserInfo.UserName = IxteTo.PublicInfo.UserInfo.UserDT.Rows(0).Item("cname")

            ' This is the one place in this form that sets LoginResult to True; the cancel button
            ' closes the form without setting it.
            Sub_Main.LoginResult = True
            Me.Close()
        Catch ex
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the username box looks up the user and shows their cname, skipping blank input.
    ''' </summary>
    Private Sub t_username_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_username.LostFocus
        Try
            If Trim(t_username.Text) = "" Then
                Exit Sub
            End If
            dt = da.Info("*", " and code='" & ReplaceYH(t_username.Text) & "' and login=0", "")
            If dt.Rows.Count = 0 Then
                MsgBox("无此用户！")
                Exit Sub
            End If
            t_cname.Text = dt.Rows(0).Item("cname")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ButtonNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonNo.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub LbReg_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LbReg.LinkClicked
        Try
            ' On Unix a Win32Exception from this call is retried through xdg-open.
            System.Diagnostics.Process.Start("http://www.freight-portal.example/reg/register1.aspx")
        Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
            ' Mono 6.8 cannot shell-open an address (mono/mono#19836): xdg-open can
            System.Diagnostics.Process.Start("xdg-open", "http://www.freight-portal.example/reg/register1.aspx")
        End Try
    End Sub

End Class
