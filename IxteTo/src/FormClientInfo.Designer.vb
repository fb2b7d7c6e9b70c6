<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormClientInfo
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents t_addr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_mnemonic As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_fax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_man As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_email As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_mobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Public WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Public WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_company As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents s_type As DevExpress.XtraEditors.ComboBoxEdit

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormClientInfo))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.s_type = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.t_addr = New DevExpress.XtraEditors.TextEdit
        Me.t_mnemonic = New DevExpress.XtraEditors.TextEdit
        Me.t_fax = New DevExpress.XtraEditors.TextEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_man = New DevExpress.XtraEditors.TextEdit
        Me.t_email = New DevExpress.XtraEditors.TextEdit
        Me.t_mobile = New DevExpress.XtraEditors.TextEdit
        Me.t_company = New DevExpress.XtraEditors.TextEdit
        Me.t_code = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.s_type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_addr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mnemonic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_fax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_man.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_company.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Appearance.Options.UseBorderColor = True
        Me.Panel1.Controls.Add(Me.s_type)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.t_mem)
        Me.Panel1.Controls.Add(Me.t_addr)
        Me.Panel1.Controls.Add(Me.t_mnemonic)
        Me.Panel1.Controls.Add(Me.t_fax)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.t_man)
        Me.Panel1.Controls.Add(Me.t_email)
        Me.Panel1.Controls.Add(Me.t_mobile)
        Me.Panel1.Controls.Add(Me.t_company)
        Me.Panel1.Controls.Add(Me.t_code)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel1.LookAndFeel.UseWindowsXPTheme = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 160)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Text = "PanelControl1"
        '
        's_type
        '
        Me.s_type.EditValue = "直接客户"
        Me.s_type.Location = New System.Drawing.Point(376, 56)
        Me.s_type.Name = "s_type"
        Me.s_type.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_type.Properties.Appearance.Options.UseFont = True
        Me.s_type.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_type.Properties.Items.AddRange(New Object() {"直接客户", "代理公司", "其他客户"})
        Me.s_type.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_type.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_type.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_type.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_type.Size = New System.Drawing.Size(80, 20)
        Me.s_type.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(312, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "类    型："
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(72, 104)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mem.Properties.Appearance.Options.UseFont = True
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(384, 48)
        Me.t_mem.TabIndex = 9
        '
        't_addr
        '
        Me.t_addr.EditValue = ""
        Me.t_addr.Location = New System.Drawing.Point(72, 80)
        Me.t_addr.Name = "t_addr"
        Me.t_addr.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_addr.Properties.Appearance.Options.UseFont = True
        Me.t_addr.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_addr.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_addr.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_addr.Size = New System.Drawing.Size(384, 20)
        Me.t_addr.TabIndex = 8
        '
        't_mnemonic
        '
        Me.t_mnemonic.EditValue = ""
        Me.t_mnemonic.Location = New System.Drawing.Point(376, 8)
        Me.t_mnemonic.Name = "t_mnemonic"
        Me.t_mnemonic.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mnemonic.Properties.Appearance.Options.UseFont = True
        Me.t_mnemonic.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mnemonic.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mnemonic.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mnemonic.Size = New System.Drawing.Size(80, 20)
        Me.t_mnemonic.TabIndex = 3
        '
        't_fax
        '
        Me.t_fax.EditValue = ""
        Me.t_fax.Location = New System.Drawing.Point(376, 32)
        Me.t_fax.Name = "t_fax"
        Me.t_fax.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_fax.Properties.Appearance.Options.UseFont = True
        Me.t_fax.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_fax.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_fax.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_fax.Size = New System.Drawing.Size(80, 20)
        Me.t_fax.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(312, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "传    真："
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(312, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "助 记 符："
        '
        't_man
        '
        Me.t_man.EditValue = ""
        Me.t_man.Location = New System.Drawing.Point(72, 32)
        Me.t_man.Name = "t_man"
        Me.t_man.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_man.Properties.Appearance.Options.UseFont = True
        Me.t_man.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_man.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_man.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_man.Size = New System.Drawing.Size(80, 20)
        Me.t_man.TabIndex = 4
        '
        't_email
        '
        Me.t_email.EditValue = ""
        Me.t_email.Location = New System.Drawing.Point(72, 56)
        Me.t_email.Name = "t_email"
        Me.t_email.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_email.Properties.Appearance.Options.UseFont = True
        Me.t_email.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_email.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_email.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_email.Size = New System.Drawing.Size(232, 20)
        Me.t_email.TabIndex = 7
        '
        't_mobile
        '
        Me.t_mobile.EditValue = ""
        Me.t_mobile.Location = New System.Drawing.Point(224, 32)
        Me.t_mobile.Name = "t_mobile"
        Me.t_mobile.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mobile.Properties.Appearance.Options.UseFont = True
        Me.t_mobile.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mobile.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mobile.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mobile.Size = New System.Drawing.Size(80, 20)
        Me.t_mobile.TabIndex = 5
        '
        't_company
        '
        Me.t_company.EditValue = ""
        Me.t_company.Location = New System.Drawing.Point(224, 8)
        Me.t_company.Name = "t_company"
        Me.t_company.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_company.Properties.Appearance.Options.UseFont = True
        Me.t_company.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_company.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_company.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_company.Size = New System.Drawing.Size(80, 20)
        Me.t_company.TabIndex = 2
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
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(160, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "联系电话："
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "联 系 人："
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "E - Mail："
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "地    址："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 112)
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
        Me.Label2.Text = "客户名称："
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
        Me.PanelControl2.Location = New System.Drawing.Point(0, 160)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(464, 40)
        Me.PanelControl2.TabIndex = 3
        Me.PanelControl2.Text = "PanelControl2"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(56, 23)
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
        'FormClientInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(464, 198)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormClientInfo"
        Me.Text = "客户详细信息"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.s_type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_addr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mnemonic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_fax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_man.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_email.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_company.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
