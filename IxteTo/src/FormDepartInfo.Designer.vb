Partial Class FormDepartInfo
    Inherits FormCss

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_depart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents t_man As DevExpress.XtraEditors.TextEdit
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl

    '需要 Windows 窗体设计器
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormDepartInfo))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.t_man = New DevExpress.XtraEditors.TextEdit
        Me.t_depart = New DevExpress.XtraEditors.TextEdit
        Me.t_code = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_man.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_depart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Appearance.Options.UseBorderColor = True
        Me.Panel1.Controls.Add(Me.t_mem)
        Me.Panel1.Controls.Add(Me.t_man)
        Me.Panel1.Controls.Add(Me.t_depart)
        Me.Panel1.Controls.Add(Me.t_code)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel1.LookAndFeel.UseWindowsXPTheme = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 88)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Text = "PanelControl1"
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(72, 32)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mem.Properties.Appearance.Options.UseFont = True
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(384, 48)
        Me.t_mem.TabIndex = 9
        '
        't_man
        '
        Me.t_man.EditValue = ""
        Me.t_man.Location = New System.Drawing.Point(376, 8)
        Me.t_man.Name = "t_man"
        Me.t_man.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_man.Properties.Appearance.Options.UseFont = True
        Me.t_man.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_man.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_man.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_man.Size = New System.Drawing.Size(80, 20)
        Me.t_man.TabIndex = 4
        '
        't_depart
        '
        Me.t_depart.EditValue = ""
        Me.t_depart.Location = New System.Drawing.Point(224, 8)
        Me.t_depart.Name = "t_depart"
        Me.t_depart.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_depart.Properties.Appearance.Options.UseFont = True
        Me.t_depart.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_depart.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_depart.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_depart.Size = New System.Drawing.Size(80, 20)
        Me.t_depart.TabIndex = 2
        '
        't_code
        '
        Me.t_code.EditValue = ""
        Me.t_code.Enabled = False
        Me.t_code.Location = New System.Drawing.Point(72, 8)
        Me.t_code.Name = "t_code"
        Me.t_code.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_code.Properties.Appearance.Options.UseFont = True
        Me.t_code.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_code.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_code.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_code.Size = New System.Drawing.Size(80, 20)
        Me.t_code.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(312, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "联 系 人："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "备    注："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "部门名称："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "编    号："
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
        Me.PanelControl2.Location = New System.Drawing.Point(0, 88)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(464, 40)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Text = "PanelControl2"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(88, 23)
        Me.l_id.TabIndex = 10
        Me.l_id.Visible = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(248, 8)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 7
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(152, 8)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 6
        Me.b_save.Text = "保存"
        '
        'FormDepartInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(464, 126)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormDepartInfo"
        Me.Text = "部门详细信息"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_man.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_depart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
