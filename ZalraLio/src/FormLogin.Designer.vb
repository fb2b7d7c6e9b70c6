Partial Class FormLogin
#Region " Windows 窗体设计器生成的代码 "

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LbReg As System.Windows.Forms.LinkLabel
    Friend WithEvents t_cname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_username As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_pwd As DevExpress.XtraEditors.TextEdit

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormLogin))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.t_pwd = New DevExpress.XtraEditors.TextEdit()
        Me.t_cname = New DevExpress.XtraEditors.TextEdit()
        Me.t_username = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonNo = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonOk = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LbReg = New System.Windows.Forms.LinkLabel()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.t_pwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_username.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(56, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "密    码:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(56, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "姓    名:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(56, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "员 工 号:"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.t_pwd)
        Me.PanelControl1.Controls.Add(Me.t_cname)
        Me.PanelControl1.Controls.Add(Me.t_username)
        Me.PanelControl1.Location = New System.Drawing.Point(24, 80)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(243, 107)
        Me.PanelControl1.TabIndex = 18
        Me.PanelControl1.Text = "PanelControl1"
        '
        't_pwd
        '
        Me.t_pwd.EditValue = ""
        Me.t_pwd.Location = New System.Drawing.Point(104, 72)
        Me.t_pwd.Name = "t_pwd"
        Me.t_pwd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_pwd.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_pwd.Properties.Appearance.Options.UseBackColor = True
        Me.t_pwd.Properties.Appearance.Options.UseFont = True
        Me.t_pwd.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_pwd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_pwd.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_pwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_pwd.Size = New System.Drawing.Size(112, 20)
        Me.t_pwd.TabIndex = 4
        '
        't_cname
        '
        Me.t_cname.EditValue = ""
        Me.t_cname.Enabled = False
        Me.t_cname.Location = New System.Drawing.Point(104, 40)
        Me.t_cname.Name = "t_cname"
        Me.t_cname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cname.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cname.Properties.Appearance.Options.UseBackColor = True
        Me.t_cname.Properties.Appearance.Options.UseFont = True
        Me.t_cname.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_cname.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cname.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cname.Size = New System.Drawing.Size(112, 20)
        Me.t_cname.TabIndex = 3
        '
        't_username
        '
        Me.t_username.EditValue = ""
        Me.t_username.Location = New System.Drawing.Point(104, 8)
        Me.t_username.Name = "t_username"
        Me.t_username.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_username.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_username.Properties.Appearance.Options.UseBackColor = True
        Me.t_username.Properties.Appearance.Options.UseFont = True
        Me.t_username.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_username.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_username.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_username.Size = New System.Drawing.Size(112, 20)
        Me.t_username.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.ButtonNo)
        Me.PanelControl2.Controls.Add(Me.ButtonOk)
        Me.PanelControl2.Location = New System.Drawing.Point(24, 192)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(243, 39)
        Me.PanelControl2.TabIndex = 19
        Me.PanelControl2.Text = "PanelControl2"
        '
        'ButtonNo
        '
        Me.ButtonNo.ImageIndex = 28
        Me.ButtonNo.ImageList = Me.ImageList
        Me.ButtonNo.Location = New System.Drawing.Point(136, 8)
        Me.ButtonNo.Name = "ButtonNo"
        Me.ButtonNo.Size = New System.Drawing.Size(75, 24)
        Me.ButtonNo.TabIndex = 31
        Me.ButtonNo.Text = "退出"
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'ButtonOk
        '
        Me.ButtonOk.ImageIndex = 20
        Me.ButtonOk.ImageList = Me.ImageList
        Me.ButtonOk.Location = New System.Drawing.Point(32, 8)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(72, 24)
        Me.ButtonOk.TabIndex = 30
        Me.ButtonOk.Text = "登录"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageIndex = 4
        Me.SimpleButton1.Location = New System.Drawing.Point(112, 200)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButton1.TabIndex = 31
        Me.SimpleButton1.Text = "查询"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BackgroundImage = CType(resources.GetObject("PanelControl4.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl4.Controls.Add(Me.LbReg)
        Me.PanelControl4.Controls.Add(Me.PanelControl2)
        Me.PanelControl4.Controls.Add(Me.Label1)
        Me.PanelControl4.Controls.Add(Me.Label2)
        Me.PanelControl4.Controls.Add(Me.Label3)
        Me.PanelControl4.Controls.Add(Me.SimpleButton1)
        Me.PanelControl4.Controls.Add(Me.PanelControl1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.LookAndFeel.SkinName = "Money Twins"
        Me.PanelControl4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(290, 288)
        Me.PanelControl4.TabIndex = 34
        Me.PanelControl4.Text = "PanelControl4"
        '
        'LbReg
        '
        Me.LbReg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbReg.LinkArea = New System.Windows.Forms.LinkArea(0, 6)
        Me.LbReg.Location = New System.Drawing.Point(224, 264)
        Me.LbReg.Name = "LbReg"
        Me.LbReg.Size = New System.Drawing.Size(59, 16)
        Me.LbReg.TabIndex = 32
        Me.LbReg.TabStop = True
        Me.LbReg.Text = "点击注册"
        '
        'FormLogin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(290, 288)
        Me.Controls.Add(Me.PanelControl4)
        Me.Font = New System.Drawing.Font("宋体", 9.75!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = True
        Me.Name = "FormLogin"
        Me.ShowInTaskbar = True
        Me.Text = "登录"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.t_pwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_username.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
