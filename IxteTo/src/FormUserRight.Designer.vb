Partial Class FormUserRight
    Inherits FormCss

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ClbDtl As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents M As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents l_id As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.l_id = New System.Windows.Forms.Label
        Me.M = New DevExpress.XtraEditors.ListBoxControl
        Me.ClbDtl = New DevExpress.XtraEditors.CheckedListBoxControl
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClbDtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.l_id)
        Me.GroupControl1.Controls.Add(Me.M)
        Me.GroupControl1.Controls.Add(Me.ClbDtl)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(400, 440)
        Me.GroupControl1.TabIndex = 20
        Me.GroupControl1.Text = "权限操作"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(96, -8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(8, 23)
        Me.l_id.TabIndex = 12
        Me.l_id.Visible = False
        '
        'M
        '
        Me.M.Items.AddRange(New Object() {"报价管理—自动报价设置", "订单管理—快速录单", "订单管理—订单管理", "订单管理—订单详细", "订单管理—导入Excel", "配载运输—车辆配载", "配载运输—配载管理", "跟踪管理—订单跟踪管理", "跟踪管理—运输跟踪管理", "结算中心—费用查询", "结算中心—帐务管理", "客户关系管理—客户信息管理", "客户关系管理—客户服务管理", "决策分析", "基础设置—客户设置", "基础设置—城市设置", "基础设置—里程设置", "基础设置—操作类型", "基础设置—费用类型", "基础设置—车辆类型", "基础设置—车辆信息", "基础设置—货物属性", "基础设置—包装方式", "系统管理—部门设置", "系统管理—职务设置", "系统管理—用户设置", "系统管理—邮件设置", "系统管理—数据备份", "系统管理—数据还原", "系统管理—数据上传"})
        Me.M.Location = New System.Drawing.Point(8, 24)
        Me.M.Name = "M"
        Me.M.Size = New System.Drawing.Size(192, 408)
        Me.M.TabIndex = 9
        '
        'ClbDtl
        '
        Me.ClbDtl.CheckOnClick = True
        Me.ClbDtl.Location = New System.Drawing.Point(200, 24)
        Me.ClbDtl.Name = "ClbDtl"
        Me.ClbDtl.Size = New System.Drawing.Size(192, 408)
        Me.ClbDtl.TabIndex = 6
        '
        'FormUserRight
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(400, 445)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FormUserRight"
        Me.Text = ""
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClbDtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
