Partial Public Class FormMailInfo
    Inherits IxteTo.FormCss

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t3 As DevExpress.XtraEditors.TextEdit


<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMailInfo))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.l_id = New System.Windows.Forms.Label()
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton()
        Me.b_save = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.t3 = New DevExpress.XtraEditors.TextEdit()
        Me.t2 = New DevExpress.XtraEditors.TextEdit()
        Me.t1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.t4 = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.t3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.PanelControl2.TabIndex = 5
        Me.PanelControl2.Text = "PanelControl2"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(48, 23)
        Me.l_id.TabIndex = 10
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(176, 8)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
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
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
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
        Me.Panel1.Controls.Add(Me.t3)
        Me.Panel1.Controls.Add(Me.t2)
        Me.Panel1.Controls.Add(Me.t1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.t4)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel1.LookAndFeel.UseWindowsXPTheme = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 64)
        Me.Panel1.TabIndex = 4
        Me.Panel1.Text = "PanelControl1"
        '
        't3
        '
        Me.t3.EditValue = ""
        Me.t3.Location = New System.Drawing.Point(224, 32)
        Me.t3.Name = "t3"
        Me.t3.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t3.Properties.Appearance.Options.UseFont = True
        Me.t3.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.t3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t3.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t3.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t3.Size = New System.Drawing.Size(88, 20)
        Me.t3.TabIndex = 16
        '
        't2
        '
        Me.t2.EditValue = ""
        Me.t2.Location = New System.Drawing.Point(224, 8)
        Me.t2.Name = "t2"
        Me.t2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t2.Properties.Appearance.Options.UseFont = True
        Me.t2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.t2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t2.Size = New System.Drawing.Size(88, 20)
        Me.t2.TabIndex = 15
        '
        't1
        '
        Me.t1.EditValue = ""
        Me.t1.Location = New System.Drawing.Point(72, 8)
        Me.t1.Name = "t1"
        Me.t1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t1.Properties.Appearance.Options.UseFont = True
        Me.t1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.t1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t1.Size = New System.Drawing.Size(88, 20)
        Me.t1.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(168, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "   密码："
        '
        't4
        '
        Me.t4.EditValue = ""
        Me.t4.Location = New System.Drawing.Point(72, 32)
        Me.t4.Name = "t4"
        Me.t4.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t4.Properties.Appearance.Options.UseFont = True
        Me.t4.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.t4.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t4.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t4.Size = New System.Drawing.Size(88, 20)
        Me.t4.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "    SMTP："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(168, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = " 用户名："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "发送邮件："
        '
        'FormMailInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(328, 101)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormMailInfo"
        Me.Text = "发件邮件信息"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.t3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
