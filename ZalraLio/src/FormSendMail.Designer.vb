<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSendMail
    Inherits IxteTo.FormCss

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

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents t_file As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_title As DevExpress.XtraEditors.TextEdit
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_orderno As System.Windows.Forms.Label
    Friend WithEvents s_from As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents t_send As DevExpress.XtraEditors.TextEdit
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormSendMail))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.l_orderno = New System.Windows.Forms.Label
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.t_send = New DevExpress.XtraEditors.TextEdit
        Me.s_from = New DevExpress.XtraEditors.LookUpEdit
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        Me.t_file = New DevExpress.XtraEditors.ButtonEdit
        Me.t_title = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.t_send.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_from.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_file.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_title.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.b_exit)
        Me.GroupControl2.Controls.Add(Me.l_orderno)
        Me.GroupControl2.Controls.Add(Me.b_save)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 218)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(432, 46)
        Me.GroupControl2.TabIndex = 21
        '
        'l_orderno
        '
        Me.l_orderno.Location = New System.Drawing.Point(296, 16)
        Me.l_orderno.Name = "l_orderno"
        Me.l_orderno.TabIndex = 9
        Me.l_orderno.Visible = False
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(64, 12)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 8
        Me.b_save.Text = "发送"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.t_send)
        Me.GroupControl1.Controls.Add(Me.s_from)
        Me.GroupControl1.Controls.Add(Me.t_content)
        Me.GroupControl1.Controls.Add(Me.t_file)
        Me.GroupControl1.Controls.Add(Me.t_title)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, -6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(432, 230)
        Me.GroupControl1.TabIndex = 22
        '
        't_send
        '
        Me.t_send.EditValue = ""
        Me.t_send.Location = New System.Drawing.Point(272, 16)
        Me.t_send.Name = "t_send"
        Me.t_send.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_send.Properties.Appearance.Options.UseFont = True
        Me.t_send.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_send.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_send.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_send.Size = New System.Drawing.Size(136, 20)
        Me.t_send.TabIndex = 66
        '
        's_from
        '
        Me.s_from.Location = New System.Drawing.Point(56, 16)
        Me.s_from.Name = "s_from"
        Me.s_from.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_from.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_from.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_from.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_from.Properties.NullText = ""
        Me.s_from.Properties.ShowFooter = False
        Me.s_from.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.s_from.Size = New System.Drawing.Size(144, 21)
        Me.s_from.TabIndex = 65
        '
        't_content
        '
        Me.t_content.EditValue = ""
        Me.t_content.Location = New System.Drawing.Point(56, 112)
        Me.t_content.Name = "t_content"
        Me.t_content.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_content.Properties.Appearance.Options.UseFont = True
        Me.t_content.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_content.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_content.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_content.Size = New System.Drawing.Size(360, 112)
        Me.t_content.TabIndex = 34
        '
        't_file
        '
        Me.t_file.EditValue = ""
        Me.t_file.Location = New System.Drawing.Point(56, 80)
        Me.t_file.Name = "t_file"
        Me.t_file.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_file.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_file.Properties.Appearance.Options.UseBackColor = True
        Me.t_file.Properties.Appearance.Options.UseFont = True
        Me.t_file.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_file.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_file.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_file.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_file.Size = New System.Drawing.Size(360, 20)
        Me.t_file.TabIndex = 33
        '
        't_title
        '
        Me.t_title.EditValue = ""
        Me.t_title.Location = New System.Drawing.Point(56, 48)
        Me.t_title.Name = "t_title"
        Me.t_title.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_title.Properties.Appearance.Options.UseFont = True
        Me.t_title.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_title.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_title.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_title.Size = New System.Drawing.Size(360, 20)
        Me.t_title.TabIndex = 32
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "  内容："
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "  附件："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "  主题："
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "发件人："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(216, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "收件人："
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(336, 12)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 21
        Me.b_exit.Text = "退出"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(179, 12)
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(109, 23)
        Me.SimpleButton1.TabIndex = 22
        Me.SimpleButton1.Text = "设置发件人"
        '
        'FormSendMail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(432, 265)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "FormSendMail"
        Me.Text = "发送Email"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.t_send.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_from.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_file.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_title.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
