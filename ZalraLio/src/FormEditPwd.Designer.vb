Partial Class FormEditPwd
    Inherits IxteTo.FormCss

    '窗体重写 dispose 以清理组件列表。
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
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_oldpwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_newpwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_cpwd As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormEditPwd))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_oldpwd = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_newpwd = New DevExpress.XtraEditors.TextEdit
        Me.t_cpwd = New DevExpress.XtraEditors.TextEdit
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.t_oldpwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_newpwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cpwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Location = New System.Drawing.Point(2, 96)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(198, 36)
        Me.PanelControl2.TabIndex = 25
        Me.PanelControl2.Text = "PanelControl2"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(112, 8)
        Me.b_exit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 12
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(16, 7)
        Me.b_save.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 11
        Me.b_save.Text = "修改"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl5.Appearance.Options.UseBorderColor = True
        Me.GroupControl5.Controls.Add(Me.t_cpwd)
        Me.GroupControl5.Controls.Add(Me.t_newpwd)
        Me.GroupControl5.Controls.Add(Me.Label3)
        Me.GroupControl5.Controls.Add(Me.Label1)
        Me.GroupControl5.Controls.Add(Me.t_oldpwd)
        Me.GroupControl5.Controls.Add(Me.Label5)
        Me.GroupControl5.Location = New System.Drawing.Point(2, -6)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(198, 102)
        Me.GroupControl5.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "  新密码："
        '
        't_oldpwd
        '
        Me.t_oldpwd.EditValue = ""
        Me.t_oldpwd.Location = New System.Drawing.Point(72, 16)
        Me.t_oldpwd.Name = "t_oldpwd"
        Me.t_oldpwd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_oldpwd.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_oldpwd.Properties.Appearance.Options.UseBackColor = True
        Me.t_oldpwd.Properties.Appearance.Options.UseFont = True
        Me.t_oldpwd.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_oldpwd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_oldpwd.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_oldpwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_oldpwd.Size = New System.Drawing.Size(104, 20)
        Me.t_oldpwd.TabIndex = 65
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "  原密码："
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "密码确认："
        '
        't_newpwd
        '
        Me.t_newpwd.EditValue = ""
        Me.t_newpwd.Location = New System.Drawing.Point(72, 40)
        Me.t_newpwd.Name = "t_newpwd"
        Me.t_newpwd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_newpwd.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_newpwd.Properties.Appearance.Options.UseBackColor = True
        Me.t_newpwd.Properties.Appearance.Options.UseFont = True
        Me.t_newpwd.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_newpwd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_newpwd.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_newpwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_newpwd.Size = New System.Drawing.Size(104, 20)
        Me.t_newpwd.TabIndex = 70
        '
        't_cpwd
        '
        Me.t_cpwd.EditValue = ""
        Me.t_cpwd.Location = New System.Drawing.Point(72, 64)
        Me.t_cpwd.Name = "t_cpwd"
        Me.t_cpwd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cpwd.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cpwd.Properties.Appearance.Options.UseBackColor = True
        Me.t_cpwd.Properties.Appearance.Options.UseFont = True
        Me.t_cpwd.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_cpwd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cpwd.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cpwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_cpwd.Size = New System.Drawing.Size(104, 20)
        Me.t_cpwd.TabIndex = 71
        '
        'FormEditPwd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(200, 133)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GroupControl5)
        Me.Name = "FormEditPwd"
        Me.Text = "修改密码"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.t_oldpwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_newpwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cpwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
