Partial Class FormMlgInfo

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents t_distance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BE_Dep As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents BE_Des As DevExpress.XtraEditors.ButtonEdit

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

    '注意:  Windows 窗体设计器需要下面的过程
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMlgInfo))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.BE_Des = New DevExpress.XtraEditors.ButtonEdit
        Me.BE_Dep = New DevExpress.XtraEditors.ButtonEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_distance = New DevExpress.XtraEditors.TextEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.BE_Des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_Dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_distance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Appearance.Options.UseBorderColor = True
        Me.Panel1.Controls.Add(Me.BE_Des)
        Me.Panel1.Controls.Add(Me.BE_Dep)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.t_distance)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel1.LookAndFeel.UseWindowsXPTheme = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 64)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Text = "PanelControl1"
        '
        'BE_Des
        '
        Me.BE_Des.EditValue = ""
        Me.BE_Des.Location = New System.Drawing.Point(232, 8)
        Me.BE_Des.Name = "BE_Des"
        Me.BE_Des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BE_Des.Size = New System.Drawing.Size(88, 21)
        Me.BE_Des.TabIndex = 15
        '
        'BE_Dep
        '
        Me.BE_Dep.EditValue = ""
        Me.BE_Dep.Location = New System.Drawing.Point(72, 8)
        Me.BE_Dep.Name = "BE_Dep"
        Me.BE_Dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BE_Dep.Size = New System.Drawing.Size(88, 21)
        Me.BE_Dep.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(168, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "KM"
        '
        't_distance
        '
        Me.t_distance.EditValue = ""
        Me.t_distance.Location = New System.Drawing.Point(72, 32)
        Me.t_distance.Name = "t_distance"
        Me.t_distance.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_distance.Properties.Appearance.Options.UseFont = True
        Me.t_distance.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_distance.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_distance.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_distance.Size = New System.Drawing.Size(88, 20)
        Me.t_distance.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "里    程："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(168, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "目 的 地："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "始 发 地："
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.l_id)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 64)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(328, 40)
        Me.PanelControl2.TabIndex = 3
        Me.PanelControl2.Text = "PanelControl2"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(48, 23)
        Me.l_id.TabIndex = 10
        Me.l_id.Visible = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(176, 8)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 7
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(72, 8)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 6
        Me.b_save.Text = "保存"
        '
        'FormMlgInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(328, 102)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormMlgInfo"
        Me.Text = "里程详细信息"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.BE_Des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_Dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_distance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
