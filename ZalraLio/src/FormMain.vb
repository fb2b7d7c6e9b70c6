' 主窗口: 登录后由 Sub_Main 运行, 菜单打开其它窗体都无人打开的窗体, 状态栏显示用户和试用信息
Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private MainMenu As New MenuStrip
    Private StatusBar As New StatusStrip

    Public Sub New()
        MyBase.New()
        Me.Text = "物流管理系统"
        Me.Size = New Size(1024, 700)
        Me.StartPosition = FormStartPosition.CenterScreen
        ' Groups appear in the order they are first named, and items appear in call order; for
        ' example, the first 订单管理 call creates that group and the next two calls append to it.
        AddItem("报价管理", "自动报价设置", Function() New FormPriceList)
        AddItem("订单管理", "快速录单", Function() New FormEasyOrder)
        AddItem("订单管理", "订单管理", Function() New FormOrderList)
        AddItem("订单管理", "导入Excel", Function() New FormLoadExcel)
        AddItem("配载运输", "车辆配载", Function() New Attemper)
        AddItem("配载运输", "配载管理", Function() New AttemperList)
        AddItem("跟踪管理", "订单跟踪管理", Function() New FormOrderTraceAdm)
        AddItem("跟踪管理", "运输跟踪管理", Function() New FormAttemperTraceAdm)
        AddItem("结算中心", "费用查询", Function() New frmAccountMain)
        AddItem("结算中心", "帐务管理", Function() New frmAccountMain)
        AddItem("客户关系管理", "客户信息管理", Function() New FormClientAdm)
        AddItem("客户关系管理", "客户服务管理", Function() New FormCsAdm)
        AddItem("决策分析", "订单统计", Function() New FormOrderAnalyze)
        AddItem("决策分析", "配载统计", Function() New FormAttemperAnalyze)
        AddItem("决策分析", "财务统计", Function() New FormAccountsAnalyze)
        AddItem("基础设置", "客户设置", Function() New IxteTo.FormClientList)
        AddItem("基础设置", "城市设置", Function() New IxteTo.FormAreaList)
        AddItem("基础设置", "里程设置", Function() New IxteTo.FormMlgList)
        AddItem("基础设置", "操作类型", Function() New IxteTo.FormOpTypeList)
        AddItem("基础设置", "费用类型", Function() New IxteTo.FormFeeTypeList)
        AddItem("基础设置", "车辆类型", Function() New IxteTo.FormMotoTypeList)
        AddItem("基础设置", "车辆信息", Function() New IxteTo.FormMotoList)
        AddItem("基础设置", "货物属性", Function() New IxteTo.FormCargoTypeList)
        AddItem("基础设置", "包装方式", Function() New IxteTo.FormPackageList)
        AddItem("系统管理", "部门设置", Function() New IxteTo.FormDepartList)
        AddItem("系统管理", "职务设置", Function() New IxteTo.FormDutyList)
        AddItem("系统管理", "用户设置", Function() New IxteTo.FormUserList)
        AddItem("系统管理", "邮件设置", Function() New IxteTo.FormMailList)
        AddItem("系统管理", "修改密码", Function() New FormEditPwd)
        AddItem("系统管理", "数据备份", Function() New FormDBBack)
        AddItem("系统管理", "数据还原", Function() New FormDBReturn)
        AddItem("系统管理", "数据上传", Function() New FormUpload)
        AddItem("系统管理", "数据库更新", Function() New FormDataBaseUpdate)
        AddItem("帮助", "资费标准", Function() New FormBuy)
        AddItem("帮助", "联系方式", Function() New FormConnect)
        AddItem("帮助", "关于", Function() New FormAbout)
        ' This is added after every AddItem call, so 退出 sits last as a plain top-level item with
        ' no drop-down, and clicking it closes the main window.
        MainMenu.Items.Add("退出", Nothing, Sub(s, e) Me.Close())
        ' The status texts are built once here, so later changes to PublicInfo are not shown until
        ' a new FormMain is made.
        StatusBar.Items.Add("用户：" & IxteTo.PublicInfo.UserInfo.UserName & "(" & IxteTo.PublicInfo.UserInfo.UserCode & ")")
        StatusBar.Items.Add("试用剩余天数：" & IxteTo.PublicInfo.ConfigInfo.UseDate)
        StatusBar.Items.Add("登录次数：" & IxteTo.PublicInfo.ConfigInfo.UseDot)
        Me.Controls.Add(StatusBar)
        Me.Controls.Add(MainMenu)
        Me.MainMenuStrip = MainMenu
    End Sub

    ' 在菜单 group 下加一项, 点击时以模式对话框打开 make 造出的窗体
    Private Sub AddItem(ByVal group As String, ByVal item As String, ByVal make As Func(Of Form))
        ' A linear search by text; top stays Nothing the first time a group is named, and the
        ' block below then creates the entry.
        Dim top As ToolStripMenuItem = Nothing
        For Each m As ToolStripMenuItem In MainMenu.Items
            If m.Text = group Then top = m
        Next
        If top Is Nothing Then
            top = New ToolStripMenuItem(group)
            MainMenu.Items.Add(top)
        End If
        ' make runs on every click, so each click builds a fresh form; an exception thrown by make
        ' happens before ShowForm is entered and is not caught by its Try.
        top.DropDownItems.Add(item, Nothing, Sub(s, e) ShowForm(make()))
    End Sub

    Private Sub ShowForm(ByVal frm As Form)
        Try
            ' ShowDialog blocks until the form closes, and a modally shown form is not disposed by
            ' closing, so Dispose follows it; if ShowDialog throws, Dispose is skipped and
            ' Err.Description shows the caught exception's message.
            frm.ShowDialog(Me)
            frm.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
