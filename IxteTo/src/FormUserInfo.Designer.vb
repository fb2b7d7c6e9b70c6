Partial Class FormUserInfo
    Inherits FormCss

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents s_login As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_CName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_tel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents s_duty As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label10 As Label
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents s_depart As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label6 As Label
    Friend WithEvents t_code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_mobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_email As DevExpress.XtraEditors.TextEdit
    Friend WithEvents l_id As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label2 As Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormUserInfo))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.s_duty = New DevExpress.XtraEditors.LookUpEdit
        Me.s_login = New DevExpress.XtraEditors.ComboBoxEdit
        Me.s_depart = New DevExpress.XtraEditors.LookUpEdit
        Me.t_mobile = New DevExpress.XtraEditors.TextEdit
        Me.t_tel = New DevExpress.XtraEditors.TextEdit
        Me.t_email = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.t_CName = New DevExpress.XtraEditors.TextEdit
        Me.t_code = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.s_duty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_login.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_depart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_tel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_CName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.l_id)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 136)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(464, 40)
        Me.PanelControl2.TabIndex = 2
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
        'Panel1
        '
        Me.Panel1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Appearance.Options.UseBorderColor = True
        Me.Panel1.Controls.Add(Me.s_duty)
        Me.Panel1.Controls.Add(Me.s_login)
        Me.Panel1.Controls.Add(Me.s_depart)
        Me.Panel1.Controls.Add(Me.t_mobile)
        Me.Panel1.Controls.Add(Me.t_tel)
        Me.Panel1.Controls.Add(Me.t_email)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.t_mem)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.t_CName)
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
        Me.Panel1.Size = New System.Drawing.Size(464, 136)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Text = "PanelControl1"
        '
        's_duty
        '
        Me.s_duty.Location = New System.Drawing.Point(72, 32)
        Me.s_duty.Name = "s_duty"
        Me.s_duty.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_duty.Properties.Appearance.Options.UseFont = True
        Me.s_duty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_duty.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("duty", "职务名称", 54)})
        Me.s_duty.Properties.DisplayMember = "duty"
        Me.s_duty.Properties.DropDownRows = 10
        Me.s_duty.Properties.HeaderClickMode = DevExpress.XtraEditors.Controls.HeaderClickMode.AutoSearch
        Me.s_duty.Properties.ImmediatePopup = True
        Me.s_duty.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_duty.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_duty.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_duty.Properties.NullText = ""
        Me.s_duty.Properties.PopupFormWidth = 300
        Me.s_duty.Properties.PopupWidth = 300
        Me.s_duty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.s_duty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.s_duty.Properties.ValueMember = "duty"
        Me.s_duty.Size = New System.Drawing.Size(80, 20)
        Me.s_duty.TabIndex = 5
        '
        's_login
        '
        Me.s_login.EditValue = "可登陆"
        Me.s_login.Location = New System.Drawing.Point(224, 32)
        Me.s_login.Name = "s_login"
        Me.s_login.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_login.Properties.Appearance.Options.UseFont = True
        Me.s_login.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_login.Properties.Items.AddRange(New Object() {"可登陆", "不可登陆"})
        Me.s_login.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_login.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_login.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_login.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_login.Size = New System.Drawing.Size(80, 20)
        Me.s_login.TabIndex = 6
        '
        's_depart
        '
        Me.s_depart.Location = New System.Drawing.Point(376, 8)
        Me.s_depart.Name = "s_depart"
        Me.s_depart.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_depart.Properties.Appearance.Options.UseFont = True
        Me.s_depart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_depart.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("code", "编号", 43), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("depart", "部门名称", 54)})
        Me.s_depart.Properties.DisplayMember = "depart"
        Me.s_depart.Properties.DropDownRows = 10
        Me.s_depart.Properties.HeaderClickMode = DevExpress.XtraEditors.Controls.HeaderClickMode.AutoSearch
        Me.s_depart.Properties.ImmediatePopup = True
        Me.s_depart.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_depart.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_depart.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_depart.Properties.NullText = ""
        Me.s_depart.Properties.PopupFormWidth = 300
        Me.s_depart.Properties.PopupWidth = 300
        Me.s_depart.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.s_depart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.s_depart.Properties.ValidateOnEnterKey = True
        Me.s_depart.Properties.ValueMember = "code"
        Me.s_depart.Size = New System.Drawing.Size(80, 20)
        Me.s_depart.TabIndex = 4
        '
        't_mobile
        '
        Me.t_mobile.EditValue = ""
        Me.t_mobile.Location = New System.Drawing.Point(376, 56)
        Me.t_mobile.Name = "t_mobile"
        Me.t_mobile.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mobile.Properties.Appearance.Options.UseFont = True
        Me.t_mobile.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mobile.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mobile.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mobile.Size = New System.Drawing.Size(80, 20)
        Me.t_mobile.TabIndex = 9
        '
        't_tel
        '
        Me.t_tel.EditValue = ""
        Me.t_tel.Location = New System.Drawing.Point(376, 32)
        Me.t_tel.Name = "t_tel"
        Me.t_tel.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_tel.Properties.Appearance.Options.UseFont = True
        Me.t_tel.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_tel.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_tel.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_tel.Size = New System.Drawing.Size(80, 20)
        Me.t_tel.TabIndex = 8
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
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(312, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "手    机："
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(72, 80)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mem.Properties.Appearance.Options.UseFont = True
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(384, 48)
        Me.t_mem.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(160, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "用户类型："
        '
        't_CName
        '
        Me.t_CName.EditValue = ""
        Me.t_CName.Location = New System.Drawing.Point(224, 8)
        Me.t_CName.Name = "t_CName"
        Me.t_CName.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_CName.Properties.Appearance.Options.UseFont = True
        Me.t_CName.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_CName.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_CName.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_CName.Size = New System.Drawing.Size(80, 20)
        Me.t_CName.TabIndex = 2
        '
        't_code
        '
        Me.t_code.EditValue = ""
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
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "职    务："
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(312, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "所属部门："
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
        Me.Label4.Location = New System.Drawing.Point(312, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "电    话："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 88)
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
        Me.Label2.Text = "姓    名："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "用 户 名："
        '
        'FormUserInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(464, 175)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "FormUserInfo"
        Me.Text = "用户信息"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.s_duty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_login.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_depart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_tel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_email.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_CName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
